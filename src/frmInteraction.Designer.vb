<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInteraction
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInteraction))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnSectionAcier = New System.Windows.Forms.Button()
        Me.PbInter = New System.Windows.Forms.PictureBox()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.GbPasdeCalculGeom = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtdeltaH = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RbtnCourbeInteraction3D = New System.Windows.Forms.RadioButton()
        Me.RbtnCourbeInteraction2D = New System.Windows.Forms.RadioButton()
        Me.TxtClat = New System.Windows.Forms.TextBox()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.BtnHlpAcier = New System.Windows.Forms.Button()
        Me.BtnHlpCoffrage = New System.Windows.Forms.Button()
        Me.BtnHlpEleCalcul = New System.Windows.Forms.Button()
        Me.Rbtn3D_General = New System.Windows.Forms.RadioButton()
        Me.Rbtn3DMx0 = New System.Windows.Forms.RadioButton()
        Me.Rbtn3DMy0 = New System.Windows.Forms.RadioButton()
        Me.Rbtn3D_N = New System.Windows.Forms.RadioButton()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TbCoffrage = New System.Windows.Forms.TabPage()
        Me.GbCoffrage = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RbtnCirculaire = New System.Windows.Forms.RadioButton()
        Me.RbtnRectangulaire = New System.Windows.Forms.RadioButton()
        Me.RbtnCarre = New System.Windows.Forms.RadioButton()
        Me.Txth = New System.Windows.Forms.TextBox()
        Me.Txtbw = New System.Windows.Forms.TextBox()
        Me.LblH = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TbBeton = New System.Windows.Forms.TabPage()
        Me.GbRheologieBeton = New System.Windows.Forms.GroupBox()
        Me.RbtnBetonParabole = New System.Windows.Forms.RadioButton()
        Me.RbtnBetonBilineaire = New System.Windows.Forms.RadioButton()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TbAcier = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CbFe = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GbRheologieAcier = New System.Windows.Forms.GroupBox()
        Me.RbtnAcierHorizontal = New System.Windows.Forms.RadioButton()
        Me.RbtnAcierIncline = New System.Windows.Forms.RadioButton()
        Me.TxtNbLit = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DgvHA = New System.Windows.Forms.DataGridView()
        Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TbCalcul = New System.Windows.Forms.TabPage()
        Me.GbCourbeInteraction = New System.Windows.Forms.GroupBox()
        Me.GbInteraction3D = New System.Windows.Forms.GroupBox()
        Me.Lblinter3D_N = New System.Windows.Forms.Label()
        Me.TxtInter3D_N = New System.Windows.Forms.TextBox()
        Me.GBPasdeCalcul = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtDeltaEs = New System.Windows.Forms.TextBox()
        Me.TxtDeltaEb = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        CType(Me.PbInter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbPasdeCalculGeom.SuspendLayout()
        Me.TC1.SuspendLayout()
        Me.TbCoffrage.SuspendLayout()
        Me.GbCoffrage.SuspendLayout()
        Me.TbBeton.SuspendLayout()
        Me.GbRheologieBeton.SuspendLayout()
        Me.TbAcier.SuspendLayout()
        Me.GbRheologieAcier.SuspendLayout()
        CType(Me.DgvHA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbCalcul.SuspendLayout()
        Me.GbCourbeInteraction.SuspendLayout()
        Me.GbInteraction3D.SuspendLayout()
        Me.GBPasdeCalcul.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSectionAcier
        '
        Me.BtnSectionAcier.Location = New System.Drawing.Point(788, 528)
        Me.BtnSectionAcier.Name = "BtnSectionAcier"
        Me.BtnSectionAcier.Size = New System.Drawing.Size(151, 30)
        Me.BtnSectionAcier.TabIndex = 435
        Me.BtnSectionAcier.Text = "Calculateur Section Acier"
        Me.BtnSectionAcier.UseVisualStyleBackColor = True
        '
        'PbInter
        '
        Me.PbInter.BackColor = System.Drawing.Color.White
        Me.PbInter.Location = New System.Drawing.Point(470, 12)
        Me.PbInter.Name = "PbInter"
        Me.PbInter.Size = New System.Drawing.Size(820, 510)
        Me.PbInter.TabIndex = 441
        Me.PbInter.TabStop = False
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(470, 528)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 30)
        Me.BtnCalcul.TabIndex = 442
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'BtnAide
        '
        Me.BtnAide.Image = CType(resources.GetObject("BtnAide.Image"), System.Drawing.Image)
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(1169, 527)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(121, 31)
        Me.BtnAide.TabIndex = 448
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Fait appel à la notice du logiciel")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"A", "B", "C"})
        Me.CbAcier.Location = New System.Drawing.Point(111, 60)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(70, 21)
        Me.CbAcier.TabIndex = 448
        Me.CbAcier.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbAcier, "Classe de ductilité")
        '
        'GbPasdeCalculGeom
        '
        Me.GbPasdeCalculGeom.Controls.Add(Me.Label17)
        Me.GbPasdeCalculGeom.Controls.Add(Me.TxtdeltaH)
        Me.GbPasdeCalculGeom.Controls.Add(Me.Label19)
        Me.GbPasdeCalculGeom.Location = New System.Drawing.Point(18, 163)
        Me.GbPasdeCalculGeom.Name = "GbPasdeCalculGeom"
        Me.GbPasdeCalculGeom.Size = New System.Drawing.Size(288, 58)
        Me.GbPasdeCalculGeom.TabIndex = 453
        Me.GbPasdeCalculGeom.TabStop = False
        Me.GbPasdeCalculGeom.Text = "Pas de calcul - Géométrique :"
        Me.ToolTip1.SetToolTip(Me.GbPasdeCalculGeom, "La contrainte moyenne sur la section sera calculée suivant le pas de calcul géomét" & _
        "rique indiquée")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(100, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 439
        Me.Label17.Text = "(mm)"
        '
        'TxtdeltaH
        '
        Me.TxtdeltaH.Location = New System.Drawing.Point(44, 22)
        Me.TxtdeltaH.Name = "TxtdeltaH"
        Me.TxtdeltaH.Size = New System.Drawing.Size(50, 20)
        Me.TxtdeltaH.TabIndex = 435
        Me.TxtdeltaH.Tag = ""
        Me.TxtdeltaH.Text = "10"
        Me.TxtdeltaH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtdeltaH, "La contrainte moyenne sur la section sera calculée suivant le pas de calcul géomé" & _
        "trique indiquée")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 13)
        Me.Label19.TabIndex = 437
        Me.Label19.Text = "Δh :"
        '
        'RbtnCourbeInteraction3D
        '
        Me.RbtnCourbeInteraction3D.AutoSize = True
        Me.RbtnCourbeInteraction3D.Location = New System.Drawing.Point(9, 60)
        Me.RbtnCourbeInteraction3D.Name = "RbtnCourbeInteraction3D"
        Me.RbtnCourbeInteraction3D.Size = New System.Drawing.Size(141, 17)
        Me.RbtnCourbeInteraction3D.TabIndex = 1
        Me.RbtnCourbeInteraction3D.Text = "Courbes d'interaction 3D"
        Me.ToolTip1.SetToolTip(Me.RbtnCourbeInteraction3D, "Pour section soumise à un effort normal et à deux moments orthogonaux")
        Me.RbtnCourbeInteraction3D.UseVisualStyleBackColor = True
        '
        'RbtnCourbeInteraction2D
        '
        Me.RbtnCourbeInteraction2D.AutoSize = True
        Me.RbtnCourbeInteraction2D.Checked = True
        Me.RbtnCourbeInteraction2D.Location = New System.Drawing.Point(10, 30)
        Me.RbtnCourbeInteraction2D.Name = "RbtnCourbeInteraction2D"
        Me.RbtnCourbeInteraction2D.Size = New System.Drawing.Size(136, 17)
        Me.RbtnCourbeInteraction2D.TabIndex = 0
        Me.RbtnCourbeInteraction2D.TabStop = True
        Me.RbtnCourbeInteraction2D.Text = "Courbe d'interaction 2D"
        Me.ToolTip1.SetToolTip(Me.RbtnCourbeInteraction2D, "Pour section soumise à un effort normal et à un moment")
        Me.RbtnCourbeInteraction2D.UseVisualStyleBackColor = True
        '
        'TxtClat
        '
        Me.TxtClat.Location = New System.Drawing.Point(175, 259)
        Me.TxtClat.Name = "TxtClat"
        Me.TxtClat.Size = New System.Drawing.Size(47, 20)
        Me.TxtClat.TabIndex = 459
        Me.TxtClat.Tag = ""
        Me.TxtClat.Text = "30"
        Me.TxtClat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtClat, "L'enrobage latéral peut aussi comprendre le diamètre du cadre (au choix du projet" & _
        "eur)")
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(143, 28)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 442
        Me.ToolTip1.SetToolTip(Me.BtnHlpbeton, "Cliquez pour afficher l'Aide")
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(264, 21)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 450
        Me.ToolTip1.SetToolTip(Me.BtnHlpAcier, "Cliquez pour afficher l'Aide")
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'BtnHlpCoffrage
        '
        Me.BtnHlpCoffrage.AutoSize = True
        Me.BtnHlpCoffrage.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpCoffrage.FlatAppearance.BorderSize = 0
        Me.BtnHlpCoffrage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpCoffrage.Image = CType(resources.GetObject("BtnHlpCoffrage.Image"), System.Drawing.Image)
        Me.BtnHlpCoffrage.Location = New System.Drawing.Point(295, 13)
        Me.BtnHlpCoffrage.Name = "BtnHlpCoffrage"
        Me.BtnHlpCoffrage.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpCoffrage.TabIndex = 443
        Me.ToolTip1.SetToolTip(Me.BtnHlpCoffrage, "Cliquez pour afficher l'Aide")
        Me.BtnHlpCoffrage.UseVisualStyleBackColor = True
        '
        'BtnHlpEleCalcul
        '
        Me.BtnHlpEleCalcul.AutoSize = True
        Me.BtnHlpEleCalcul.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpEleCalcul.FlatAppearance.BorderSize = 0
        Me.BtnHlpEleCalcul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpEleCalcul.Image = CType(resources.GetObject("BtnHlpEleCalcul.Image"), System.Drawing.Image)
        Me.BtnHlpEleCalcul.Location = New System.Drawing.Point(334, 24)
        Me.BtnHlpEleCalcul.Name = "BtnHlpEleCalcul"
        Me.BtnHlpEleCalcul.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpEleCalcul.TabIndex = 455
        Me.ToolTip1.SetToolTip(Me.BtnHlpEleCalcul, "Cliquez pour afficher l'Aide")
        Me.BtnHlpEleCalcul.UseVisualStyleBackColor = True
        '
        'Rbtn3D_General
        '
        Me.Rbtn3D_General.AutoSize = True
        Me.Rbtn3D_General.Checked = True
        Me.Rbtn3D_General.Location = New System.Drawing.Point(6, 28)
        Me.Rbtn3D_General.Name = "Rbtn3D_General"
        Me.Rbtn3D_General.Size = New System.Drawing.Size(173, 17)
        Me.Rbtn3D_General.TabIndex = 1
        Me.Rbtn3D_General.TabStop = True
        Me.Rbtn3D_General.Text = "Courbes générales d'interaction"
        Me.ToolTip1.SetToolTip(Me.Rbtn3D_General, "Affichage 3D général")
        Me.Rbtn3D_General.UseVisualStyleBackColor = True
        '
        'Rbtn3DMx0
        '
        Me.Rbtn3DMx0.AutoSize = True
        Me.Rbtn3DMx0.Location = New System.Drawing.Point(6, 57)
        Me.Rbtn3DMx0.Name = "Rbtn3DMx0"
        Me.Rbtn3DMx0.Size = New System.Drawing.Size(178, 17)
        Me.Rbtn3DMx0.TabIndex = 2
        Me.Rbtn3DMx0.Text = "Courbe d'interaction pour Mx = 0"
        Me.ToolTip1.SetToolTip(Me.Rbtn3DMx0, "Courbe d'interaction pour Mx=0")
        Me.Rbtn3DMx0.UseVisualStyleBackColor = True
        '
        'Rbtn3DMy0
        '
        Me.Rbtn3DMy0.AutoSize = True
        Me.Rbtn3DMy0.Location = New System.Drawing.Point(7, 86)
        Me.Rbtn3DMy0.Name = "Rbtn3DMy0"
        Me.Rbtn3DMy0.Size = New System.Drawing.Size(178, 17)
        Me.Rbtn3DMy0.TabIndex = 3
        Me.Rbtn3DMy0.Text = "Courbe d'interaction pour My = 0"
        Me.ToolTip1.SetToolTip(Me.Rbtn3DMy0, "Courbe d'interaction pour My=0")
        Me.Rbtn3DMy0.UseVisualStyleBackColor = True
        '
        'Rbtn3D_N
        '
        Me.Rbtn3D_N.AutoSize = True
        Me.Rbtn3D_N.Location = New System.Drawing.Point(6, 115)
        Me.Rbtn3D_N.Name = "Rbtn3D_N"
        Me.Rbtn3D_N.Size = New System.Drawing.Size(163, 17)
        Me.Rbtn3D_N.TabIndex = 4
        Me.Rbtn3D_N.Text = "Courbe d'interaction pour N ="
        Me.ToolTip1.SetToolTip(Me.Rbtn3D_N, "Courbe d'interaction pour une valeur de N choisi (N>0 pour compression et N<0 pou" & _
        "r traction)")
        Me.Rbtn3D_N.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.Image = My.Resources.Resources.printer
        Me.BtnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrint.Location = New System.Drawing.Point(624, 528)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(110, 30)
        Me.BtnPrint.TabIndex = 443
        Me.BtnPrint.Text = "Imprimer"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.TbCoffrage)
        Me.TC1.Controls.Add(Me.TbBeton)
        Me.TC1.Controls.Add(Me.TbAcier)
        Me.TC1.Controls.Add(Me.TbCalcul)
        Me.TC1.Location = New System.Drawing.Point(12, 12)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(388, 546)
        Me.TC1.TabIndex = 453
        '
        'TbCoffrage
        '
        Me.TbCoffrage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TbCoffrage.Controls.Add(Me.Label20)
        Me.TbCoffrage.Controls.Add(Me.Label18)
        Me.TbCoffrage.Controls.Add(Me.Label16)
        Me.TbCoffrage.Controls.Add(Me.Label9)
        Me.TbCoffrage.Controls.Add(Me.PictureBox1)
        Me.TbCoffrage.Controls.Add(Me.GbCoffrage)
        Me.TbCoffrage.Location = New System.Drawing.Point(4, 22)
        Me.TbCoffrage.Name = "TbCoffrage"
        Me.TbCoffrage.Padding = New System.Windows.Forms.Padding(3)
        Me.TbCoffrage.Size = New System.Drawing.Size(380, 520)
        Me.TbCoffrage.TabIndex = 0
        Me.TbCoffrage.Text = "Coffrage"
        '
        'GbCoffrage
        '
        Me.GbCoffrage.Controls.Add(Me.BtnHlpCoffrage)
        Me.GbCoffrage.Controls.Add(Me.Label5)
        Me.GbCoffrage.Controls.Add(Me.Label4)
        Me.GbCoffrage.Controls.Add(Me.RbtnCirculaire)
        Me.GbCoffrage.Controls.Add(Me.RbtnRectangulaire)
        Me.GbCoffrage.Controls.Add(Me.RbtnCarre)
        Me.GbCoffrage.Controls.Add(Me.Txth)
        Me.GbCoffrage.Controls.Add(Me.Txtbw)
        Me.GbCoffrage.Controls.Add(Me.LblH)
        Me.GbCoffrage.Controls.Add(Me.Label11)
        Me.GbCoffrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbCoffrage.Location = New System.Drawing.Point(18, 25)
        Me.GbCoffrage.Name = "GbCoffrage"
        Me.GbCoffrage.Size = New System.Drawing.Size(333, 102)
        Me.GbCoffrage.TabIndex = 422
        Me.GbCoffrage.TabStop = False
        Me.GbCoffrage.Text = "Coffrage :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(154, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 434
        Me.Label5.Text = "(cm)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(154, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 433
        Me.Label4.Text = "(cm)"
        '
        'RbtnCirculaire
        '
        Me.RbtnCirculaire.AutoSize = True
        Me.RbtnCirculaire.Location = New System.Drawing.Point(206, 16)
        Me.RbtnCirculaire.Name = "RbtnCirculaire"
        Me.RbtnCirculaire.Size = New System.Drawing.Size(68, 17)
        Me.RbtnCirculaire.TabIndex = 432
        Me.RbtnCirculaire.Text = "Circulaire"
        Me.RbtnCirculaire.UseVisualStyleBackColor = True
        '
        'RbtnRectangulaire
        '
        Me.RbtnRectangulaire.AutoSize = True
        Me.RbtnRectangulaire.Location = New System.Drawing.Point(105, 16)
        Me.RbtnRectangulaire.Name = "RbtnRectangulaire"
        Me.RbtnRectangulaire.Size = New System.Drawing.Size(91, 17)
        Me.RbtnRectangulaire.TabIndex = 431
        Me.RbtnRectangulaire.Text = "Rectangulaire"
        Me.RbtnRectangulaire.UseVisualStyleBackColor = True
        '
        'RbtnCarre
        '
        Me.RbtnCarre.AutoSize = True
        Me.RbtnCarre.Checked = True
        Me.RbtnCarre.Location = New System.Drawing.Point(23, 16)
        Me.RbtnCarre.Name = "RbtnCarre"
        Me.RbtnCarre.Size = New System.Drawing.Size(50, 17)
        Me.RbtnCarre.TabIndex = 430
        Me.RbtnCarre.TabStop = True
        Me.RbtnCarre.Text = "Carré"
        Me.RbtnCarre.UseVisualStyleBackColor = True
        '
        'Txth
        '
        Me.Txth.Location = New System.Drawing.Point(86, 73)
        Me.Txth.Name = "Txth"
        Me.Txth.Size = New System.Drawing.Size(50, 20)
        Me.Txth.TabIndex = 419
        Me.Txth.Text = "0"
        Me.Txth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtbw
        '
        Me.Txtbw.Location = New System.Drawing.Point(86, 44)
        Me.Txtbw.Name = "Txtbw"
        Me.Txtbw.Size = New System.Drawing.Size(50, 20)
        Me.Txtbw.TabIndex = 417
        Me.Txtbw.Tag = ""
        Me.Txtbw.Text = "30"
        Me.Txtbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblH
        '
        Me.LblH.AutoSize = True
        Me.LblH.Location = New System.Drawing.Point(22, 76)
        Me.LblH.Name = "LblH"
        Me.LblH.Size = New System.Drawing.Size(51, 13)
        Me.LblH.TabIndex = 426
        Me.LblH.Text = "Hauteur :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 425
        Me.Label11.Text = "Largeur :"
        '
        'TbBeton
        '
        Me.TbBeton.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TbBeton.Controls.Add(Me.GbRheologieBeton)
        Me.TbBeton.Controls.Add(Me.CbBeton)
        Me.TbBeton.Controls.Add(Me.Label3)
        Me.TbBeton.Controls.Add(Me.BtnHlpbeton)
        Me.TbBeton.Location = New System.Drawing.Point(4, 22)
        Me.TbBeton.Name = "TbBeton"
        Me.TbBeton.Padding = New System.Windows.Forms.Padding(3)
        Me.TbBeton.Size = New System.Drawing.Size(380, 520)
        Me.TbBeton.TabIndex = 1
        Me.TbBeton.Text = "Béton"
        '
        'GbRheologieBeton
        '
        Me.GbRheologieBeton.Controls.Add(Me.RbtnBetonParabole)
        Me.GbRheologieBeton.Controls.Add(Me.RbtnBetonBilineaire)
        Me.GbRheologieBeton.Location = New System.Drawing.Point(8, 71)
        Me.GbRheologieBeton.Name = "GbRheologieBeton"
        Me.GbRheologieBeton.Size = New System.Drawing.Size(330, 57)
        Me.GbRheologieBeton.TabIndex = 444
        Me.GbRheologieBeton.TabStop = False
        Me.GbRheologieBeton.Text = "Modèle Rhéologique :"
        '
        'RbtnBetonParabole
        '
        Me.RbtnBetonParabole.AutoSize = True
        Me.RbtnBetonParabole.Location = New System.Drawing.Point(149, 26)
        Me.RbtnBetonParabole.Name = "RbtnBetonParabole"
        Me.RbtnBetonParabole.Size = New System.Drawing.Size(175, 17)
        Me.RbtnBetonParabole.TabIndex = 1
        Me.RbtnBetonParabole.Text = "Diagramme parabole - rectangle"
        Me.RbtnBetonParabole.UseVisualStyleBackColor = True
        '
        'RbtnBetonBilineaire
        '
        Me.RbtnBetonBilineaire.AutoSize = True
        Me.RbtnBetonBilineaire.Checked = True
        Me.RbtnBetonBilineaire.Location = New System.Drawing.Point(11, 26)
        Me.RbtnBetonBilineaire.Name = "RbtnBetonBilineaire"
        Me.RbtnBetonBilineaire.Size = New System.Drawing.Size(122, 17)
        Me.RbtnBetonBilineaire.TabIndex = 0
        Me.RbtnBetonBilineaire.TabStop = True
        Me.RbtnBetonBilineaire.Text = "Diagramme bilinéaire"
        Me.RbtnBetonBilineaire.UseVisualStyleBackColor = True
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(55, 30)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(70, 21)
        Me.CbBeton.TabIndex = 441
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 443
        Me.Label3.Text = "fck :"
        '
        'TbAcier
        '
        Me.TbAcier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TbAcier.Controls.Add(Me.Label2)
        Me.TbAcier.Controls.Add(Me.TxtClat)
        Me.TbAcier.Controls.Add(Me.Label1)
        Me.TbAcier.Controls.Add(Me.CbFe)
        Me.TbAcier.Controls.Add(Me.Label8)
        Me.TbAcier.Controls.Add(Me.Label7)
        Me.TbAcier.Controls.Add(Me.Label6)
        Me.TbAcier.Controls.Add(Me.GbRheologieAcier)
        Me.TbAcier.Controls.Add(Me.TxtNbLit)
        Me.TbAcier.Controls.Add(Me.Label10)
        Me.TbAcier.Controls.Add(Me.DgvHA)
        Me.TbAcier.Controls.Add(Me.BtnHlpAcier)
        Me.TbAcier.Controls.Add(Me.CbAcier)
        Me.TbAcier.Location = New System.Drawing.Point(4, 22)
        Me.TbAcier.Name = "TbAcier"
        Me.TbAcier.Size = New System.Drawing.Size(380, 520)
        Me.TbAcier.TabIndex = 2
        Me.TbAcier.Text = "Armatures"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(233, 262)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 461
        Me.Label2.Text = "(mm)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 262)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 13)
        Me.Label1.TabIndex = 460
        Me.Label1.Text = "Enrobage latéral des armatures :"
        '
        'CbFe
        '
        Me.CbFe.FormattingEnabled = True
        Me.CbFe.Items.AddRange(New Object() {"400", "500", "540", "600"})
        Me.CbFe.Location = New System.Drawing.Point(111, 23)
        Me.CbFe.Name = "CbFe"
        Me.CbFe.Size = New System.Drawing.Size(70, 21)
        Me.CbFe.TabIndex = 458
        Me.CbFe.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(192, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 457
        Me.Label8.Text = "(MPa)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 13)
        Me.Label7.TabIndex = 456
        Me.Label7.Text = "Classe de ductilité :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 455
        Me.Label6.Text = "Limite d'élasticité :"
        '
        'GbRheologieAcier
        '
        Me.GbRheologieAcier.Controls.Add(Me.RbtnAcierHorizontal)
        Me.GbRheologieAcier.Controls.Add(Me.RbtnAcierIncline)
        Me.GbRheologieAcier.Location = New System.Drawing.Point(8, 309)
        Me.GbRheologieAcier.Name = "GbRheologieAcier"
        Me.GbRheologieAcier.Size = New System.Drawing.Size(279, 94)
        Me.GbRheologieAcier.TabIndex = 454
        Me.GbRheologieAcier.TabStop = False
        Me.GbRheologieAcier.Text = "Modèle Rhéologique :"
        '
        'RbtnAcierHorizontal
        '
        Me.RbtnAcierHorizontal.AutoSize = True
        Me.RbtnAcierHorizontal.Checked = True
        Me.RbtnAcierHorizontal.Location = New System.Drawing.Point(19, 26)
        Me.RbtnAcierHorizontal.Name = "RbtnAcierHorizontal"
        Me.RbtnAcierHorizontal.Size = New System.Drawing.Size(134, 17)
        Me.RbtnAcierHorizontal.TabIndex = 1
        Me.RbtnAcierHorizontal.TabStop = True
        Me.RbtnAcierHorizontal.Text = "Acier à palier horizontal"
        Me.RbtnAcierHorizontal.UseVisualStyleBackColor = True
        '
        'RbtnAcierIncline
        '
        Me.RbtnAcierIncline.AutoSize = True
        Me.RbtnAcierIncline.Location = New System.Drawing.Point(19, 60)
        Me.RbtnAcierIncline.Name = "RbtnAcierIncline"
        Me.RbtnAcierIncline.Size = New System.Drawing.Size(119, 17)
        Me.RbtnAcierIncline.TabIndex = 0
        Me.RbtnAcierIncline.Text = "Acier à palier incliné"
        Me.RbtnAcierIncline.UseVisualStyleBackColor = True
        '
        'TxtNbLit
        '
        Me.TxtNbLit.Location = New System.Drawing.Point(120, 99)
        Me.TxtNbLit.Name = "TxtNbLit"
        Me.TxtNbLit.Size = New System.Drawing.Size(47, 20)
        Me.TxtNbLit.TabIndex = 452
        Me.TxtNbLit.Tag = ""
        Me.TxtNbLit.Text = "2"
        Me.TxtNbLit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 453
        Me.Label10.Text = "Nombre de lits total :"
        '
        'DgvHA
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvHA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvHA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvHA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col1, Me.Col2, Me.Col3, Me.C4})
        Me.DgvHA.Location = New System.Drawing.Point(8, 130)
        Me.DgvHA.Name = "DgvHA"
        Me.DgvHA.RowHeadersVisible = False
        Me.DgvHA.RowHeadersWidth = 50
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvHA.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvHA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvHA.Size = New System.Drawing.Size(279, 109)
        Me.DgvHA.TabIndex = 451
        '
        'Col1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Col1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col1.HeaderText = "N° lit"
        Me.Col1.Name = "Col1"
        Me.Col1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col1.Width = 40
        '
        'Col2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Col2.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col2.HeaderText = "d (cm)"
        Me.Col2.Name = "Col2"
        Me.Col2.Width = 70
        '
        'Col3
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Col3.DefaultCellStyle = DataGridViewCellStyle5
        Me.Col3.HeaderText = "Nbre barres"
        Me.Col3.Name = "Col3"
        Me.Col3.Width = 70
        '
        'C4
        '
        Me.C4.HeaderText = "Ø HA"
        Me.C4.Items.AddRange(New Object() {"HA 8", "HA 10", "HA 12", "HA 14", "HA 16", "HA 20", "HA 25", "HA 32", "HA 40"})
        Me.C4.Name = "C4"
        Me.C4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.C4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.C4.Width = 70
        '
        'TbCalcul
        '
        Me.TbCalcul.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TbCalcul.Controls.Add(Me.BtnHlpEleCalcul)
        Me.TbCalcul.Controls.Add(Me.GbCourbeInteraction)
        Me.TbCalcul.Controls.Add(Me.GbPasdeCalculGeom)
        Me.TbCalcul.Controls.Add(Me.GBPasdeCalcul)
        Me.TbCalcul.Location = New System.Drawing.Point(4, 22)
        Me.TbCalcul.Name = "TbCalcul"
        Me.TbCalcul.Size = New System.Drawing.Size(380, 520)
        Me.TbCalcul.TabIndex = 3
        Me.TbCalcul.Text = "Eléments de calcul"
        '
        'GbCourbeInteraction
        '
        Me.GbCourbeInteraction.Controls.Add(Me.GbInteraction3D)
        Me.GbCourbeInteraction.Controls.Add(Me.RbtnCourbeInteraction3D)
        Me.GbCourbeInteraction.Controls.Add(Me.RbtnCourbeInteraction2D)
        Me.GbCourbeInteraction.Location = New System.Drawing.Point(18, 260)
        Me.GbCourbeInteraction.Name = "GbCourbeInteraction"
        Me.GbCourbeInteraction.Size = New System.Drawing.Size(288, 243)
        Me.GbCourbeInteraction.TabIndex = 454
        Me.GbCourbeInteraction.TabStop = False
        Me.GbCourbeInteraction.Text = "Courbes d'interaction :"
        '
        'GbInteraction3D
        '
        Me.GbInteraction3D.Controls.Add(Me.Lblinter3D_N)
        Me.GbInteraction3D.Controls.Add(Me.TxtInter3D_N)
        Me.GbInteraction3D.Controls.Add(Me.Rbtn3D_N)
        Me.GbInteraction3D.Controls.Add(Me.Rbtn3DMy0)
        Me.GbInteraction3D.Controls.Add(Me.Rbtn3DMx0)
        Me.GbInteraction3D.Controls.Add(Me.Rbtn3D_General)
        Me.GbInteraction3D.Location = New System.Drawing.Point(9, 90)
        Me.GbInteraction3D.Name = "GbInteraction3D"
        Me.GbInteraction3D.Size = New System.Drawing.Size(272, 138)
        Me.GbInteraction3D.TabIndex = 2
        Me.GbInteraction3D.TabStop = False
        Me.GbInteraction3D.Text = "Spécifiques aux courbes d'interaction 3D:"
        Me.GbInteraction3D.Visible = False
        '
        'Lblinter3D_N
        '
        Me.Lblinter3D_N.AutoSize = True
        Me.Lblinter3D_N.Location = New System.Drawing.Point(231, 117)
        Me.Lblinter3D_N.Name = "Lblinter3D_N"
        Me.Lblinter3D_N.Size = New System.Drawing.Size(28, 13)
        Me.Lblinter3D_N.TabIndex = 441
        Me.Lblinter3D_N.Text = "(KN)"
        Me.Lblinter3D_N.Visible = False
        '
        'TxtInter3D_N
        '
        Me.TxtInter3D_N.Location = New System.Drawing.Point(175, 114)
        Me.TxtInter3D_N.Name = "TxtInter3D_N"
        Me.TxtInter3D_N.Size = New System.Drawing.Size(50, 20)
        Me.TxtInter3D_N.TabIndex = 440
        Me.TxtInter3D_N.Tag = ""
        Me.TxtInter3D_N.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtInter3D_N.Visible = False
        '
        'GBPasdeCalcul
        '
        Me.GBPasdeCalcul.Controls.Add(Me.Label12)
        Me.GBPasdeCalcul.Controls.Add(Me.Label13)
        Me.GBPasdeCalcul.Controls.Add(Me.TxtDeltaEs)
        Me.GBPasdeCalcul.Controls.Add(Me.TxtDeltaEb)
        Me.GBPasdeCalcul.Controls.Add(Me.Label14)
        Me.GBPasdeCalcul.Controls.Add(Me.Label15)
        Me.GBPasdeCalcul.Location = New System.Drawing.Point(18, 24)
        Me.GBPasdeCalcul.Name = "GBPasdeCalcul"
        Me.GBPasdeCalcul.Size = New System.Drawing.Size(288, 100)
        Me.GBPasdeCalcul.TabIndex = 451
        Me.GBPasdeCalcul.TabStop = False
        Me.GBPasdeCalcul.Text = "Pas de calcul - Déformations :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(100, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 13)
        Me.Label12.TabIndex = 440
        Me.Label12.Text = "(‰)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(100, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 439
        Me.Label13.Text = "(‰)"
        '
        'TxtDeltaEs
        '
        Me.TxtDeltaEs.Location = New System.Drawing.Point(44, 57)
        Me.TxtDeltaEs.Name = "TxtDeltaEs"
        Me.TxtDeltaEs.Size = New System.Drawing.Size(50, 20)
        Me.TxtDeltaEs.TabIndex = 436
        Me.TxtDeltaEs.Text = "1"
        Me.TxtDeltaEs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDeltaEb
        '
        Me.TxtDeltaEb.Location = New System.Drawing.Point(44, 22)
        Me.TxtDeltaEb.Name = "TxtDeltaEb"
        Me.TxtDeltaEb.Size = New System.Drawing.Size(50, 20)
        Me.TxtDeltaEb.TabIndex = 435
        Me.TxtDeltaEb.Tag = ""
        Me.TxtDeltaEb.Text = "0,25"
        Me.TxtDeltaEb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 438
        Me.Label14.Text = "Δεs :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 13)
        Me.Label15.TabIndex = 437
        Me.Label15.Text = "Δεb :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(18, 143)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(225, 105)
        Me.PictureBox1.TabIndex = 423
        Me.PictureBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 270)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 15)
        Me.Label9.TabIndex = 424
        Me.Label9.Text = "Nota :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 319)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 425
        Me.Label16.Text = "Hauteur = b"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 296)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 13)
        Me.Label18.TabIndex = 426
        Me.Label18.Text = "Largeur = a"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 348)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(292, 13)
        Me.Label20.TabIndex = 427
        Me.Label20.Text = "a > b ou a < b suivant la façon dont vous orientez la section."
        '
        'frmInteraction
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1302, 575)
        Me.Controls.Add(Me.TC1)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.PbInter)
        Me.Controls.Add(Me.BtnSectionAcier)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmInteraction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Diagramme d'interaction"
        CType(Me.PbInter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbPasdeCalculGeom.ResumeLayout(False)
        Me.GbPasdeCalculGeom.PerformLayout()
        Me.TC1.ResumeLayout(False)
        Me.TbCoffrage.ResumeLayout(False)
        Me.TbCoffrage.PerformLayout()
        Me.GbCoffrage.ResumeLayout(False)
        Me.GbCoffrage.PerformLayout()
        Me.TbBeton.ResumeLayout(False)
        Me.TbBeton.PerformLayout()
        Me.GbRheologieBeton.ResumeLayout(False)
        Me.GbRheologieBeton.PerformLayout()
        Me.TbAcier.ResumeLayout(False)
        Me.TbAcier.PerformLayout()
        Me.GbRheologieAcier.ResumeLayout(False)
        Me.GbRheologieAcier.PerformLayout()
        CType(Me.DgvHA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbCalcul.ResumeLayout(False)
        Me.TbCalcul.PerformLayout()
        Me.GbCourbeInteraction.ResumeLayout(False)
        Me.GbCourbeInteraction.PerformLayout()
        Me.GbInteraction3D.ResumeLayout(False)
        Me.GbInteraction3D.PerformLayout()
        Me.GBPasdeCalcul.ResumeLayout(False)
        Me.GBPasdeCalcul.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnSectionAcier As System.Windows.Forms.Button
    Friend WithEvents PbInter As System.Windows.Forms.PictureBox
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnAide As System.Windows.Forms.Button
    Friend WithEvents TC1 As System.Windows.Forms.TabControl
    Friend WithEvents TbCoffrage As System.Windows.Forms.TabPage
    Friend WithEvents GbCoffrage As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RbtnCirculaire As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnRectangulaire As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnCarre As System.Windows.Forms.RadioButton
    Friend WithEvents Txth As System.Windows.Forms.TextBox
    Friend WithEvents Txtbw As System.Windows.Forms.TextBox
    Friend WithEvents LblH As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TbBeton As System.Windows.Forms.TabPage
    Friend WithEvents GbRheologieBeton As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnBetonParabole As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnBetonBilineaire As System.Windows.Forms.RadioButton
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents TbAcier As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtClat As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbFe As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GbRheologieAcier As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnAcierHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnAcierIncline As System.Windows.Forms.RadioButton
    Friend WithEvents TxtNbLit As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DgvHA As System.Windows.Forms.DataGridView
    Friend WithEvents Col1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents BtnHlpAcier As System.Windows.Forms.Button
    Friend WithEvents CbAcier As System.Windows.Forms.ComboBox
    Friend WithEvents TbCalcul As System.Windows.Forms.TabPage
    Friend WithEvents GbCourbeInteraction As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnCourbeInteraction3D As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnCourbeInteraction2D As System.Windows.Forms.RadioButton
    Friend WithEvents GbPasdeCalculGeom As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtdeltaH As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GBPasdeCalcul As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtDeltaEs As System.Windows.Forms.TextBox
    Friend WithEvents TxtDeltaEb As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpCoffrage As System.Windows.Forms.Button
    Friend WithEvents BtnHlpEleCalcul As System.Windows.Forms.Button
    Friend WithEvents GbInteraction3D As System.Windows.Forms.GroupBox
    Friend WithEvents Rbtn3D_N As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn3DMy0 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn3DMx0 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn3D_General As System.Windows.Forms.RadioButton
    Friend WithEvents Lblinter3D_N As System.Windows.Forms.Label
    Friend WithEvents TxtInter3D_N As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
