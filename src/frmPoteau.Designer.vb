Partial Class frmPoteau
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Il peut être modifié à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPoteau))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtL = New System.Windows.Forms.TextBox()
        Me.RbtnNonContrevente = New System.Windows.Forms.RadioButton()
        Me.RbtnContrevente = New System.Windows.Forms.RadioButton()
        Me.TxtI1d = New System.Windows.Forms.TextBox()
        Me.Txtmu1d = New System.Windows.Forms.TextBox()
        Me.TxtL1d = New System.Windows.Forms.TextBox()
        Me.TxtI1g = New System.Windows.Forms.TextBox()
        Me.Txtmu1g = New System.Windows.Forms.TextBox()
        Me.TxtL1g = New System.Windows.Forms.TextBox()
        Me.TxtI1b = New System.Windows.Forms.TextBox()
        Me.TxtL1b = New System.Windows.Forms.TextBox()
        Me.TxtI2d = New System.Windows.Forms.TextBox()
        Me.Txtmu2d = New System.Windows.Forms.TextBox()
        Me.TxtL2d = New System.Windows.Forms.TextBox()
        Me.TxtI2g = New System.Windows.Forms.TextBox()
        Me.Txtmu2g = New System.Windows.Forms.TextBox()
        Me.TxtL2g = New System.Windows.Forms.TextBox()
        Me.TxtI2h = New System.Windows.Forms.TextBox()
        Me.TxtL2h = New System.Windows.Forms.TextBox()
        Me.ChkbPoutDinf = New System.Windows.Forms.CheckBox()
        Me.ChkbPoutGinf = New System.Windows.Forms.CheckBox()
        Me.ChkbPotinf = New System.Windows.Forms.CheckBox()
        Me.ChkbPoutDsup = New System.Windows.Forms.CheckBox()
        Me.ChkbPoutGsup = New System.Windows.Forms.CheckBox()
        Me.ChkbPotsup = New System.Windows.Forms.CheckBox()
        Me.ChkbKyindentiqueKx = New System.Windows.Forms.CheckBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.BtnSectionAcier = New System.Windows.Forms.Button()
        Me.ChkbImperAN = New System.Windows.Forms.CheckBox()
        Me.RbtnCirculaire = New System.Windows.Forms.RadioButton()
        Me.RbtnRectangulaire = New System.Windows.Forms.RadioButton()
        Me.RbtnCarre = New System.Windows.Forms.RadioButton()
        Me.RbtnPotIsole = New System.Windows.Forms.RadioButton()
        Me.RbtnPotNonIsole = New System.Windows.Forms.RadioButton()
        Me.ChkbFluageMethodeGenerale = New System.Windows.Forms.CheckBox()
        Me.ChkbMethodeGeneral = New System.Windows.Forms.CheckBox()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.TcGeneral = New System.Windows.Forms.TabControl()
        Me.TpMatCoffrage = New System.Windows.Forms.TabPage()
        Me.TxtNbLit = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GbModelisation = New System.Windows.Forms.GroupBox()
        Me.GbCoffrage = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Cblin2 = New System.Windows.Forms.ComboBox()
        Me.Txth = New System.Windows.Forms.TextBox()
        Me.CbLin1 = New System.Windows.Forms.ComboBox()
        Me.Txtbw = New System.Windows.Forms.TextBox()
        Me.LblH = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DgvHA = New System.Windows.Forms.DataGridView()
        Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.BtnHlpAcier = New System.Windows.Forms.Button()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TpElancement = New System.Windows.Forms.TabPage()
        Me.TcK = New System.Windows.Forms.TabControl()
        Me.TpKdirect = New System.Windows.Forms.TabPage()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TxtKfly = New System.Windows.Forms.TextBox()
        Me.TxtKflx = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TpKxcalcul = New System.Windows.Forms.TabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PbK = New System.Windows.Forms.PictureBox()
        Me.TpKycalcul = New System.Windows.Forms.TabPage()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CbLin5 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TpEffort = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TPglobal = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.CbEffMs2x = New System.Windows.Forms.ComboBox()
        Me.TxtMs2x = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.GbDistribMy = New System.Windows.Forms.GroupBox()
        Me.RbtnMyTriangSym = New System.Windows.Forms.RadioButton()
        Me.RbtnMyParabolique = New System.Windows.Forms.RadioButton()
        Me.RbtnMyConstant = New System.Windows.Forms.RadioButton()
        Me.GbDistribMx = New System.Windows.Forms.GroupBox()
        Me.RbtnMxTriangSym = New System.Windows.Forms.RadioButton()
        Me.RbtnMxParabolique = New System.Windows.Forms.RadioButton()
        Me.RbtnMxConstant = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CbEffMu2x = New System.Windows.Forms.ComboBox()
        Me.TxtMu2x = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CbEffMu1x = New System.Windows.Forms.ComboBox()
        Me.TxtMu1x = New System.Windows.Forms.TextBox()
        Me.CbEffNu1 = New System.Windows.Forms.ComboBox()
        Me.TxtNu = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CbEffMs1x = New System.Windows.Forms.ComboBox()
        Me.TxtMs1x = New System.Windows.Forms.TextBox()
        Me.CbEffNs1 = New System.Windows.Forms.ComboBox()
        Me.TxtNs = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TPdetail = New System.Windows.Forms.TabPage()
        Me.CbEffMq = New System.Windows.Forms.ComboBox()
        Me.txtMq = New System.Windows.Forms.TextBox()
        Me.CbEffMg = New System.Windows.Forms.ComboBox()
        Me.txtMg = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ChkbPPpoteau = New System.Windows.Forms.CheckBox()
        Me.CbEffNq = New System.Windows.Forms.ComboBox()
        Me.txtNq = New System.Windows.Forms.TextBox()
        Me.CbEffNg = New System.Windows.Forms.ComboBox()
        Me.txtNg = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TpEnvironnement = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtDeltaN = New System.Windows.Forms.TextBox()
        Me.chkbMethodeCourbure = New System.Windows.Forms.CheckBox()
        Me.ChkbMethodeRigidite = New System.Windows.Forms.CheckBox()
        Me.GbFluage = New System.Windows.Forms.GroupBox()
        Me.GbEleFluage = New System.Windows.Forms.GroupBox()
        Me.CbTinf = New System.Windows.Forms.ComboBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtT0 = New System.Windows.Forms.TextBox()
        Me.txtRH = New System.Windows.Forms.TextBox()
        Me.CbClasse = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TxtPhiInf = New System.Windows.Forms.TextBox()
        Me.RbtnPhiCalcule = New System.Windows.Forms.RadioButton()
        Me.RbtnPhiImpose = New System.Windows.Forms.RadioButton()
        Me.TpResultats = New System.Windows.Forms.TabPage()
        Me.RtBox = New System.Windows.Forms.RichTextBox()
        Me.BtnZero = New System.Windows.Forms.Button()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.BtnAffichageCourbure = New System.Windows.Forms.Button()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TcGeneral.SuspendLayout()
        Me.TpMatCoffrage.SuspendLayout()
        Me.GbModelisation.SuspendLayout()
        Me.GbCoffrage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvHA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TpElancement.SuspendLayout()
        Me.TcK.SuspendLayout()
        Me.TpKdirect.SuspendLayout()
        Me.TpKxcalcul.SuspendLayout()
        CType(Me.PbK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TpKycalcul.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TpEffort.SuspendLayout()
        Me.TC1.SuspendLayout()
        Me.TPglobal.SuspendLayout()
        Me.GbDistribMy.SuspendLayout()
        Me.GbDistribMx.SuspendLayout()
        Me.TPdetail.SuspendLayout()
        Me.TpEnvironnement.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GbFluage.SuspendLayout()
        Me.GbEleFluage.SuspendLayout()
        Me.TpResultats.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(726, 511)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 342
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(726, 421)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 341
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'txtL
        '
        Me.txtL.Location = New System.Drawing.Point(121, 38)
        Me.txtL.Name = "txtL"
        Me.txtL.Size = New System.Drawing.Size(50, 20)
        Me.txtL.TabIndex = 374
        Me.txtL.Tag = ""
        Me.txtL.Text = "1296"
        Me.txtL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtL, "Hauteur du poteau entre axes des noeuds de jonction")
        '
        'RbtnNonContrevente
        '
        Me.RbtnNonContrevente.AutoSize = True
        Me.RbtnNonContrevente.Location = New System.Drawing.Point(265, 325)
        Me.RbtnNonContrevente.Name = "RbtnNonContrevente"
        Me.RbtnNonContrevente.Size = New System.Drawing.Size(144, 17)
        Me.RbtnNonContrevente.TabIndex = 57
        Me.RbtnNonContrevente.TabStop = True
        Me.RbtnNonContrevente.Text = "Element non contreventé"
        Me.ToolTip1.SetToolTip(Me.RbtnNonContrevente, "Ossature à noeuds déplaçable - Contreventement par voiles")
        Me.RbtnNonContrevente.UseVisualStyleBackColor = True
        '
        'RbtnContrevente
        '
        Me.RbtnContrevente.AutoSize = True
        Me.RbtnContrevente.Location = New System.Drawing.Point(60, 325)
        Me.RbtnContrevente.Name = "RbtnContrevente"
        Me.RbtnContrevente.Size = New System.Drawing.Size(123, 17)
        Me.RbtnContrevente.TabIndex = 56
        Me.RbtnContrevente.TabStop = True
        Me.RbtnContrevente.Text = "Element contreventé"
        Me.ToolTip1.SetToolTip(Me.RbtnContrevente, "Ossature à noeuds non déplaçable - Contreventement par voiles")
        Me.RbtnContrevente.UseVisualStyleBackColor = True
        '
        'TxtI1d
        '
        Me.TxtI1d.Location = New System.Drawing.Point(208, 282)
        Me.TxtI1d.Name = "TxtI1d"
        Me.TxtI1d.Size = New System.Drawing.Size(46, 20)
        Me.TxtI1d.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.TxtI1d, "Inertie de l'élément")
        '
        'Txtmu1d
        '
        Me.Txtmu1d.Location = New System.Drawing.Point(448, 282)
        Me.Txtmu1d.Name = "Txtmu1d"
        Me.Txtmu1d.Size = New System.Drawing.Size(46, 20)
        Me.Txtmu1d.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.Txtmu1d, "Coefficient correcteur suivant articulation ou encastrement")
        '
        'TxtL1d
        '
        Me.TxtL1d.Location = New System.Drawing.Point(332, 282)
        Me.TxtL1d.Name = "TxtL1d"
        Me.TxtL1d.Size = New System.Drawing.Size(46, 20)
        Me.TxtL1d.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.TxtL1d, "Longueur de l'élément")
        '
        'TxtI1g
        '
        Me.TxtI1g.Location = New System.Drawing.Point(208, 230)
        Me.TxtI1g.Name = "TxtI1g"
        Me.TxtI1g.Size = New System.Drawing.Size(46, 20)
        Me.TxtI1g.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.TxtI1g, "Inertie de l'élément")
        '
        'Txtmu1g
        '
        Me.Txtmu1g.Location = New System.Drawing.Point(448, 230)
        Me.Txtmu1g.Name = "Txtmu1g"
        Me.Txtmu1g.Size = New System.Drawing.Size(46, 20)
        Me.Txtmu1g.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.Txtmu1g, "Coefficient correcteur suivant articulation ou encastrement")
        '
        'TxtL1g
        '
        Me.TxtL1g.Location = New System.Drawing.Point(332, 230)
        Me.TxtL1g.Name = "TxtL1g"
        Me.TxtL1g.Size = New System.Drawing.Size(46, 20)
        Me.TxtL1g.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.TxtL1g, "Longueur de l'élément")
        '
        'TxtI1b
        '
        Me.TxtI1b.Location = New System.Drawing.Point(208, 183)
        Me.TxtI1b.Name = "TxtI1b"
        Me.TxtI1b.Size = New System.Drawing.Size(46, 20)
        Me.TxtI1b.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.TxtI1b, "Inertie de l'élément")
        '
        'TxtL1b
        '
        Me.TxtL1b.Location = New System.Drawing.Point(332, 183)
        Me.TxtL1b.Name = "TxtL1b"
        Me.TxtL1b.Size = New System.Drawing.Size(46, 20)
        Me.TxtL1b.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.TxtL1b, "Longueur de l'élément")
        '
        'TxtI2d
        '
        Me.TxtI2d.Location = New System.Drawing.Point(208, 125)
        Me.TxtI2d.Name = "TxtI2d"
        Me.TxtI2d.Size = New System.Drawing.Size(46, 20)
        Me.TxtI2d.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.TxtI2d, "Inertie de l'élément")
        '
        'Txtmu2d
        '
        Me.Txtmu2d.Location = New System.Drawing.Point(448, 125)
        Me.Txtmu2d.Name = "Txtmu2d"
        Me.Txtmu2d.Size = New System.Drawing.Size(46, 20)
        Me.Txtmu2d.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.Txtmu2d, "Coefficient correcteur suivant articulation ou encastrement")
        '
        'TxtL2d
        '
        Me.TxtL2d.Location = New System.Drawing.Point(332, 125)
        Me.TxtL2d.Name = "TxtL2d"
        Me.TxtL2d.Size = New System.Drawing.Size(46, 20)
        Me.TxtL2d.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.TxtL2d, "Longueur de l'élément")
        '
        'TxtI2g
        '
        Me.TxtI2g.Location = New System.Drawing.Point(208, 73)
        Me.TxtI2g.Name = "TxtI2g"
        Me.TxtI2g.Size = New System.Drawing.Size(46, 20)
        Me.TxtI2g.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.TxtI2g, "Inertie de l'élément")
        '
        'Txtmu2g
        '
        Me.Txtmu2g.Location = New System.Drawing.Point(448, 73)
        Me.Txtmu2g.Name = "Txtmu2g"
        Me.Txtmu2g.Size = New System.Drawing.Size(46, 20)
        Me.Txtmu2g.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.Txtmu2g, "Coefficient correcteur suivant articulation ou encastrement")
        '
        'TxtL2g
        '
        Me.TxtL2g.Location = New System.Drawing.Point(332, 73)
        Me.TxtL2g.Name = "TxtL2g"
        Me.TxtL2g.Size = New System.Drawing.Size(46, 20)
        Me.TxtL2g.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.TxtL2g, "Longueur de l'élément")
        '
        'TxtI2h
        '
        Me.TxtI2h.Location = New System.Drawing.Point(208, 26)
        Me.TxtI2h.Name = "TxtI2h"
        Me.TxtI2h.Size = New System.Drawing.Size(46, 20)
        Me.TxtI2h.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TxtI2h, "Inertie de l'élément")
        '
        'TxtL2h
        '
        Me.TxtL2h.Location = New System.Drawing.Point(332, 26)
        Me.TxtL2h.Name = "TxtL2h"
        Me.TxtL2h.Size = New System.Drawing.Size(46, 20)
        Me.TxtL2h.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.TxtL2h, "Longueur de l'élément")
        '
        'ChkbPoutDinf
        '
        Me.ChkbPoutDinf.AutoSize = True
        Me.ChkbPoutDinf.Location = New System.Drawing.Point(177, 262)
        Me.ChkbPoutDinf.Name = "ChkbPoutDinf"
        Me.ChkbPoutDinf.Size = New System.Drawing.Size(138, 17)
        Me.ChkbPoutDinf.TabIndex = 47
        Me.ChkbPoutDinf.Text = "Poutre droite inférieure :"
        Me.ToolTip1.SetToolTip(Me.ChkbPoutDinf, "Cochez pour activer les champs de texte correspondant")
        Me.ChkbPoutDinf.UseVisualStyleBackColor = True
        '
        'ChkbPoutGinf
        '
        Me.ChkbPoutGinf.AutoSize = True
        Me.ChkbPoutGinf.Location = New System.Drawing.Point(177, 210)
        Me.ChkbPoutGinf.Name = "ChkbPoutGinf"
        Me.ChkbPoutGinf.Size = New System.Drawing.Size(148, 17)
        Me.ChkbPoutGinf.TabIndex = 38
        Me.ChkbPoutGinf.Text = "Poutre gauche inférieure :"
        Me.ToolTip1.SetToolTip(Me.ChkbPoutGinf, "Cochez pour activer les champs de texte correspondant")
        Me.ChkbPoutGinf.UseVisualStyleBackColor = True
        '
        'ChkbPotinf
        '
        Me.ChkbPotinf.AutoSize = True
        Me.ChkbPotinf.Location = New System.Drawing.Point(177, 163)
        Me.ChkbPotinf.Name = "ChkbPotinf"
        Me.ChkbPotinf.Size = New System.Drawing.Size(106, 17)
        Me.ChkbPotinf.TabIndex = 29
        Me.ChkbPotinf.Text = "Poteau inférieur :"
        Me.ToolTip1.SetToolTip(Me.ChkbPotinf, "Cochez pour activer les champs de texte correspondant")
        Me.ChkbPotinf.UseVisualStyleBackColor = True
        '
        'ChkbPoutDsup
        '
        Me.ChkbPoutDsup.AutoSize = True
        Me.ChkbPoutDsup.Location = New System.Drawing.Point(177, 105)
        Me.ChkbPoutDsup.Name = "ChkbPoutDsup"
        Me.ChkbPoutDsup.Size = New System.Drawing.Size(144, 17)
        Me.ChkbPoutDsup.TabIndex = 20
        Me.ChkbPoutDsup.Text = "Poutre droite supérieure :"
        Me.ToolTip1.SetToolTip(Me.ChkbPoutDsup, "Cochez pour activer les champs de texte correspondant")
        Me.ChkbPoutDsup.UseVisualStyleBackColor = True
        '
        'ChkbPoutGsup
        '
        Me.ChkbPoutGsup.AutoSize = True
        Me.ChkbPoutGsup.Location = New System.Drawing.Point(177, 53)
        Me.ChkbPoutGsup.Name = "ChkbPoutGsup"
        Me.ChkbPoutGsup.Size = New System.Drawing.Size(154, 17)
        Me.ChkbPoutGsup.TabIndex = 11
        Me.ChkbPoutGsup.Text = "Poutre gauche supérieure :"
        Me.ToolTip1.SetToolTip(Me.ChkbPoutGsup, "Cochez pour activer les champs de texte correspondant")
        Me.ChkbPoutGsup.UseVisualStyleBackColor = True
        '
        'ChkbPotsup
        '
        Me.ChkbPotsup.AutoSize = True
        Me.ChkbPotsup.Location = New System.Drawing.Point(177, 6)
        Me.ChkbPotsup.Name = "ChkbPotsup"
        Me.ChkbPotsup.Size = New System.Drawing.Size(112, 17)
        Me.ChkbPotsup.TabIndex = 1
        Me.ChkbPotsup.Text = "Poteau supérieur :"
        Me.ToolTip1.SetToolTip(Me.ChkbPotsup, "Cochez pour activer les champs de texte correspondant")
        Me.ChkbPotsup.UseVisualStyleBackColor = True
        '
        'ChkbKyindentiqueKx
        '
        Me.ChkbKyindentiqueKx.AutoSize = True
        Me.ChkbKyindentiqueKx.Location = New System.Drawing.Point(7, 330)
        Me.ChkbKyindentiqueKx.Name = "ChkbKyindentiqueKx"
        Me.ChkbKyindentiqueKx.Size = New System.Drawing.Size(171, 17)
        Me.ChkbKyindentiqueKx.TabIndex = 111
        Me.ChkbKyindentiqueKx.Text = "Données identiques au plan xx"
        Me.ToolTip1.SetToolTip(Me.ChkbKyindentiqueKx, "A cocher si les données sont identiques à celles renseignées à la page précédente" & _
        "")
        Me.ChkbKyindentiqueKx.UseVisualStyleBackColor = True
        Me.ChkbKyindentiqueKx.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(351, 329)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(144, 17)
        Me.RadioButton1.TabIndex = 110
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Element non contreventé"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "Ossature à noeuds déplaçable - Contreventement par voiles")
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(204, 329)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(123, 17)
        Me.RadioButton2.TabIndex = 109
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Element contreventé"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "Ossature à noeuds non déplaçable - Contreventement par voiles")
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(209, 286)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(46, 20)
        Me.TextBox1.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Inertie de l'élément")
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(449, 286)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(46, 20)
        Me.TextBox2.TabIndex = 107
        Me.ToolTip1.SetToolTip(Me.TextBox2, "Coefficient correcteur suivant articulation ou encastrement")
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(333, 286)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(46, 20)
        Me.TextBox3.TabIndex = 106
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Longueur de l'élément")
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(209, 234)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(46, 20)
        Me.TextBox4.TabIndex = 99
        Me.ToolTip1.SetToolTip(Me.TextBox4, "Inertie de l'élément")
        Me.TextBox4.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(449, 234)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(46, 20)
        Me.TextBox5.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.TextBox5, "Coefficient correcteur suivant articulation ou encastrement")
        Me.TextBox5.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(333, 234)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(46, 20)
        Me.TextBox6.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.TextBox6, "Longueur de l'élément")
        Me.TextBox6.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(209, 187)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(46, 20)
        Me.TextBox7.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.TextBox7, "Inertie de l'élément")
        Me.TextBox7.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(333, 187)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(46, 20)
        Me.TextBox8.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.TextBox8, "Longueur de l'élément")
        Me.TextBox8.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(209, 129)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(46, 20)
        Me.TextBox9.TabIndex = 83
        Me.ToolTip1.SetToolTip(Me.TextBox9, "Inertie de l'élément")
        Me.TextBox9.Visible = False
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(449, 129)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(46, 20)
        Me.TextBox10.TabIndex = 82
        Me.ToolTip1.SetToolTip(Me.TextBox10, "Coefficient correcteur suivant articulation ou encastrement")
        Me.TextBox10.Visible = False
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(333, 129)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(46, 20)
        Me.TextBox11.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.TextBox11, "Longueur de l'élément")
        Me.TextBox11.Visible = False
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(209, 77)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(46, 20)
        Me.TextBox12.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.TextBox12, "Inertie de l'élément")
        Me.TextBox12.Visible = False
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(449, 77)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(46, 20)
        Me.TextBox13.TabIndex = 73
        Me.ToolTip1.SetToolTip(Me.TextBox13, "Coefficient correcteur suivant articulation ou encastrement")
        Me.TextBox13.Visible = False
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(333, 77)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(46, 20)
        Me.TextBox14.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.TextBox14, "Longueur de l'élément")
        Me.TextBox14.Visible = False
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(209, 30)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(46, 20)
        Me.TextBox15.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.TextBox15, "Inertie de l'élément")
        Me.TextBox15.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(333, 30)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(46, 20)
        Me.TextBox16.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.TextBox16, "Longueur de l'élément")
        Me.TextBox16.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(178, 266)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(138, 17)
        Me.CheckBox1.TabIndex = 100
        Me.CheckBox1.Text = "Poutre droite inférieure :"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Cochez pour activer les champs de texte correspondant")
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(178, 214)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(148, 17)
        Me.CheckBox2.TabIndex = 91
        Me.CheckBox2.Text = "Poutre gauche inférieure :"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Cochez pour activer les champs de texte correspondant")
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(178, 167)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox3.TabIndex = 84
        Me.CheckBox3.Text = "Poteau inférieur :"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Cochez pour activer les champs de texte correspondant")
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(178, 109)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(144, 17)
        Me.CheckBox4.TabIndex = 75
        Me.CheckBox4.Text = "Poutre droite supérieure :"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "Cochez pour activer les champs de texte correspondant")
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(178, 57)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox5.TabIndex = 66
        Me.CheckBox5.Text = "Poutre gauche supérieure :"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "Cochez pour activer les champs de texte correspondant")
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(178, 10)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox6.TabIndex = 59
        Me.CheckBox6.Text = "Poteau supérieur :"
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "Cochez pour activer les champs de texte correspondant")
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Visible = False
        '
        'BtnSectionAcier
        '
        Me.BtnSectionAcier.Location = New System.Drawing.Point(173, 249)
        Me.BtnSectionAcier.Name = "BtnSectionAcier"
        Me.BtnSectionAcier.Size = New System.Drawing.Size(109, 23)
        Me.BtnSectionAcier.TabIndex = 410
        Me.BtnSectionAcier.Text = "Section Acier"
        Me.ToolTip1.SetToolTip(Me.BtnSectionAcier, "Appel à l'utilitaire section Armature")
        Me.BtnSectionAcier.UseVisualStyleBackColor = True
        '
        'ChkbImperAN
        '
        Me.ChkbImperAN.AutoSize = True
        Me.ChkbImperAN.Location = New System.Drawing.Point(384, 46)
        Me.ChkbImperAN.Name = "ChkbImperAN"
        Me.ChkbImperAN.Size = New System.Drawing.Size(261, 17)
        Me.ChkbImperAN.TabIndex = 418
        Me.ChkbImperAN.Text = "Application des dispositions de l'Annexe Nationale"
        Me.ToolTip1.SetToolTip(Me.ChkbImperAN, "A décocher si vous voulez appliquer uniquement les dispositions de l'EC2 sans les " & _
        "impositions de l'AN")
        Me.ChkbImperAN.UseVisualStyleBackColor = True
        '
        'RbtnCirculaire
        '
        Me.RbtnCirculaire.AutoSize = True
        Me.RbtnCirculaire.Location = New System.Drawing.Point(206, 16)
        Me.RbtnCirculaire.Name = "RbtnCirculaire"
        Me.RbtnCirculaire.Size = New System.Drawing.Size(68, 17)
        Me.RbtnCirculaire.TabIndex = 432
        Me.RbtnCirculaire.Text = "Circulaire"
        Me.ToolTip1.SetToolTip(Me.RbtnCirculaire, "A cocher si poteau circulaire")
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
        Me.ToolTip1.SetToolTip(Me.RbtnRectangulaire, "A cocher si poteau rectangulaire")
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
        Me.ToolTip1.SetToolTip(Me.RbtnCarre, "A cocher si poteau carré")
        Me.RbtnCarre.UseVisualStyleBackColor = True
        '
        'RbtnPotIsole
        '
        Me.RbtnPotIsole.AutoSize = True
        Me.RbtnPotIsole.Checked = True
        Me.RbtnPotIsole.Location = New System.Drawing.Point(6, 19)
        Me.RbtnPotIsole.Name = "RbtnPotIsole"
        Me.RbtnPotIsole.Size = New System.Drawing.Size(309, 17)
        Me.RbtnPotIsole.TabIndex = 0
        Me.RbtnPotIsole.TabStop = True
        Me.RbtnPotIsole.Text = "Poteau isolé au sens de l'Eurocode et de l'Annexe Nationale"
        Me.ToolTip1.SetToolTip(Me.RbtnPotIsole, "Voir commentaire Commission EC2 sur article 5.8.3.2(3)")
        Me.RbtnPotIsole.UseVisualStyleBackColor = True
        '
        'RbtnPotNonIsole
        '
        Me.RbtnPotNonIsole.AutoSize = True
        Me.RbtnPotNonIsole.Location = New System.Drawing.Point(6, 42)
        Me.RbtnPotNonIsole.Name = "RbtnPotNonIsole"
        Me.RbtnPotNonIsole.Size = New System.Drawing.Size(182, 17)
        Me.RbtnPotNonIsole.TabIndex = 1
        Me.RbtnPotNonIsole.TabStop = True
        Me.RbtnPotNonIsole.Text = "Poteau Non isolé ou Non isolable"
        Me.ToolTip1.SetToolTip(Me.RbtnPotNonIsole, "Voir commentaire Commission EC2 sur article 5.8.3.2(3)")
        Me.RbtnPotNonIsole.UseVisualStyleBackColor = True
        '
        'ChkbFluageMethodeGenerale
        '
        Me.ChkbFluageMethodeGenerale.AutoSize = True
        Me.ChkbFluageMethodeGenerale.Checked = True
        Me.ChkbFluageMethodeGenerale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkbFluageMethodeGenerale.Location = New System.Drawing.Point(13, 271)
        Me.ChkbFluageMethodeGenerale.Name = "ChkbFluageMethodeGenerale"
        Me.ChkbFluageMethodeGenerale.Size = New System.Drawing.Size(483, 17)
        Me.ChkbFluageMethodeGenerale.TabIndex = 4
        Me.ChkbFluageMethodeGenerale.Text = "Prise en compte du fluage  dans le calcul des déformations par la méthode générale" & _
    " (art. 5.8.6(4))"
        Me.ToolTip1.SetToolTip(Me.ChkbFluageMethodeGenerale, "A décocher si vous ne voulez pas de prise en compte du fluage dans le calcul par " & _
        "la méthode générale")
        Me.ChkbFluageMethodeGenerale.UseVisualStyleBackColor = True
        '
        'ChkbMethodeGeneral
        '
        Me.ChkbMethodeGeneral.AutoSize = True
        Me.ChkbMethodeGeneral.Location = New System.Drawing.Point(6, 30)
        Me.ChkbMethodeGeneral.Name = "ChkbMethodeGeneral"
        Me.ChkbMethodeGeneral.Size = New System.Drawing.Size(390, 17)
        Me.ChkbMethodeGeneral.TabIndex = 363
        Me.ChkbMethodeGeneral.Text = "Suivant méthode générale  (EN1992 -1-1: §5.8.6)   -   Taux de convergence :"
        Me.ToolTip1.SetToolTip(Me.ChkbMethodeGeneral, "Attention: plus le taux est réduit, plus le calcul est précis et plus le calcul es" & _
        "t long !!!")
        Me.ChkbMethodeGeneral.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Image = CType(resources.GetObject("BtnAide.Image"), System.Drawing.Image)
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(726, 260)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(110, 25)
        Me.BtnAide.TabIndex = 449
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Cliquez pour afficher la notice générale du logiciel")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Image = CType(resources.GetObject("BtnSauvegarde.Image"), System.Drawing.Image)
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(726, 202)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(110, 25)
        Me.BtnSauvegarde.TabIndex = 388
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Cliquez pour sauvegarder")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'TcGeneral
        '
        Me.TcGeneral.Controls.Add(Me.TpMatCoffrage)
        Me.TcGeneral.Controls.Add(Me.TpElancement)
        Me.TcGeneral.Controls.Add(Me.TpEffort)
        Me.TcGeneral.Controls.Add(Me.TpEnvironnement)
        Me.TcGeneral.Controls.Add(Me.TpResultats)
        Me.TcGeneral.Location = New System.Drawing.Point(12, 12)
        Me.TcGeneral.Name = "TcGeneral"
        Me.TcGeneral.SelectedIndex = 0
        Me.TcGeneral.Size = New System.Drawing.Size(692, 528)
        Me.TcGeneral.TabIndex = 386
        '
        'TpMatCoffrage
        '
        Me.TpMatCoffrage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TpMatCoffrage.Controls.Add(Me.TxtNbLit)
        Me.TpMatCoffrage.Controls.Add(Me.Label10)
        Me.TpMatCoffrage.Controls.Add(Me.GbModelisation)
        Me.TpMatCoffrage.Controls.Add(Me.GbCoffrage)
        Me.TpMatCoffrage.Controls.Add(Me.DgvHA)
        Me.TpMatCoffrage.Controls.Add(Me.ChkbImperAN)
        Me.TpMatCoffrage.Controls.Add(Me.Label85)
        Me.TpMatCoffrage.Controls.Add(Me.BtnSectionAcier)
        Me.TpMatCoffrage.Controls.Add(Me.BtnHlpAcier)
        Me.TpMatCoffrage.Controls.Add(Me.CbAcier)
        Me.TpMatCoffrage.Controls.Add(Me.CbBeton)
        Me.TpMatCoffrage.Controls.Add(Me.Label3)
        Me.TpMatCoffrage.Controls.Add(Me.BtnHlpbeton)
        Me.TpMatCoffrage.Controls.Add(Me.Label2)
        Me.TpMatCoffrage.Controls.Add(Me.Label1)
        Me.TpMatCoffrage.Location = New System.Drawing.Point(4, 22)
        Me.TpMatCoffrage.Name = "TpMatCoffrage"
        Me.TpMatCoffrage.Padding = New System.Windows.Forms.Padding(3)
        Me.TpMatCoffrage.Size = New System.Drawing.Size(684, 502)
        Me.TpMatCoffrage.TabIndex = 1
        Me.TpMatCoffrage.Text = "Coffrage - Béton - Acier"
        '
        'TxtNbLit
        '
        Me.TxtNbLit.Location = New System.Drawing.Point(173, 294)
        Me.TxtNbLit.Name = "TxtNbLit"
        Me.TxtNbLit.Size = New System.Drawing.Size(50, 20)
        Me.TxtNbLit.TabIndex = 426
        Me.TxtNbLit.Tag = ""
        Me.TxtNbLit.Text = "2"
        Me.TxtNbLit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(63, 297)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 427
        Me.Label10.Text = "Nombre de lits total :"
        '
        'GbModelisation
        '
        Me.GbModelisation.Controls.Add(Me.RbtnPotNonIsole)
        Me.GbModelisation.Controls.Add(Me.RbtnPotIsole)
        Me.GbModelisation.Location = New System.Drawing.Point(361, 118)
        Me.GbModelisation.Name = "GbModelisation"
        Me.GbModelisation.Size = New System.Drawing.Size(317, 75)
        Me.GbModelisation.TabIndex = 421
        Me.GbModelisation.TabStop = False
        Me.GbModelisation.Text = "Modélisation du poteau :"
        '
        'GbCoffrage
        '
        Me.GbCoffrage.Controls.Add(Me.RbtnCirculaire)
        Me.GbCoffrage.Controls.Add(Me.RbtnRectangulaire)
        Me.GbCoffrage.Controls.Add(Me.RbtnCarre)
        Me.GbCoffrage.Controls.Add(Me.PictureBox1)
        Me.GbCoffrage.Controls.Add(Me.Cblin2)
        Me.GbCoffrage.Controls.Add(Me.Txth)
        Me.GbCoffrage.Controls.Add(Me.CbLin1)
        Me.GbCoffrage.Controls.Add(Me.Txtbw)
        Me.GbCoffrage.Controls.Add(Me.LblH)
        Me.GbCoffrage.Controls.Add(Me.Label11)
        Me.GbCoffrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbCoffrage.Location = New System.Drawing.Point(14, 15)
        Me.GbCoffrage.Name = "GbCoffrage"
        Me.GbCoffrage.Size = New System.Drawing.Size(333, 178)
        Me.GbCoffrage.TabIndex = 420
        Me.GbCoffrage.TabStop = False
        Me.GbCoffrage.Text = "Coffrage :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(206, 43)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 429
        Me.PictureBox1.TabStop = False
        '
        'Cblin2
        '
        Me.Cblin2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin2.FormattingEnabled = True
        Me.Cblin2.Location = New System.Drawing.Point(119, 73)
        Me.Cblin2.Name = "Cblin2"
        Me.Cblin2.Size = New System.Drawing.Size(60, 21)
        Me.Cblin2.TabIndex = 420
        Me.Cblin2.Tag = "lineaire"
        '
        'Txth
        '
        Me.Txth.Location = New System.Drawing.Point(53, 73)
        Me.Txth.Name = "Txth"
        Me.Txth.Size = New System.Drawing.Size(50, 20)
        Me.Txth.TabIndex = 419
        Me.Txth.Text = "1296"
        Me.Txth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbLin1
        '
        Me.CbLin1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin1.FormattingEnabled = True
        Me.CbLin1.Location = New System.Drawing.Point(119, 44)
        Me.CbLin1.Name = "CbLin1"
        Me.CbLin1.Size = New System.Drawing.Size(60, 21)
        Me.CbLin1.TabIndex = 418
        Me.CbLin1.Tag = "lineaire"
        '
        'Txtbw
        '
        Me.Txtbw.Location = New System.Drawing.Point(53, 44)
        Me.Txtbw.Name = "Txtbw"
        Me.Txtbw.Size = New System.Drawing.Size(50, 20)
        Me.Txtbw.TabIndex = 417
        Me.Txtbw.Tag = ""
        Me.Txtbw.Text = "1296"
        Me.Txtbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblH
        '
        Me.LblH.AutoSize = True
        Me.LblH.Location = New System.Drawing.Point(24, 73)
        Me.LblH.Name = "LblH"
        Me.LblH.Size = New System.Drawing.Size(19, 13)
        Me.LblH.TabIndex = 426
        Me.LblH.Text = "h :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 425
        Me.Label11.Text = "bw :"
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
        Me.DgvHA.Location = New System.Drawing.Point(61, 338)
        Me.DgvHA.Name = "DgvHA"
        Me.DgvHA.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvHA.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DgvHA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvHA.Size = New System.Drawing.Size(248, 139)
        Me.DgvHA.TabIndex = 419
        '
        'Col1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Col1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col1.HeaderText = "Lit"
        Me.Col1.Name = "Col1"
        Me.Col1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col1.Width = 30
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
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(362, 15)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(142, 13)
        Me.Label85.TabIndex = 417
        Me.Label85.Text = "Imperfections géométriques :"
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(137, 249)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 400
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(61, 251)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(70, 21)
        Me.CbAcier.TabIndex = 395
        Me.CbAcier.TabStop = False
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(466, 250)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(70, 21)
        Me.CbBeton.TabIndex = 394
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(432, 253)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 399
        Me.Label3.Text = "fck :"
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(542, 250)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 398
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 397
        Me.Label2.Text = "Acier armature:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(416, 218)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 396
        Me.Label1.Text = "Béton :"
        '
        'TpElancement
        '
        Me.TpElancement.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TpElancement.Controls.Add(Me.TcK)
        Me.TpElancement.Controls.Add(Me.CbLin5)
        Me.TpElancement.Controls.Add(Me.txtL)
        Me.TpElancement.Controls.Add(Me.Label15)
        Me.TpElancement.Controls.Add(Me.Label16)
        Me.TpElancement.Location = New System.Drawing.Point(4, 22)
        Me.TpElancement.Name = "TpElancement"
        Me.TpElancement.Padding = New System.Windows.Forms.Padding(3)
        Me.TpElancement.Size = New System.Drawing.Size(684, 502)
        Me.TpElancement.TabIndex = 0
        Me.TpElancement.Text = "Elancement poteau"
        '
        'TcK
        '
        Me.TcK.Controls.Add(Me.TpKdirect)
        Me.TcK.Controls.Add(Me.TpKxcalcul)
        Me.TcK.Controls.Add(Me.TpKycalcul)
        Me.TcK.Location = New System.Drawing.Point(9, 80)
        Me.TcK.Name = "TcK"
        Me.TcK.SelectedIndex = 0
        Me.TcK.Size = New System.Drawing.Size(516, 383)
        Me.TcK.TabIndex = 382
        '
        'TpKdirect
        '
        Me.TpKdirect.Controls.Add(Me.Label52)
        Me.TpKdirect.Controls.Add(Me.TxtKfly)
        Me.TpKdirect.Controls.Add(Me.TxtKflx)
        Me.TpKdirect.Controls.Add(Me.Label32)
        Me.TpKdirect.Controls.Add(Me.Label23)
        Me.TpKdirect.Location = New System.Drawing.Point(4, 22)
        Me.TpKdirect.Name = "TpKdirect"
        Me.TpKdirect.Padding = New System.Windows.Forms.Padding(3)
        Me.TpKdirect.Size = New System.Drawing.Size(508, 357)
        Me.TpKdirect.TabIndex = 0
        Me.TpKdirect.Text = "K direct"
        Me.TpKdirect.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(104, 133)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(181, 13)
        Me.Label52.TabIndex = 385
        Me.Label52.Text = "Dans le sens de la forte inertie - Kfly :"
        '
        'TxtKfly
        '
        Me.TxtKfly.Location = New System.Drawing.Point(296, 130)
        Me.TxtKfly.Name = "TxtKfly"
        Me.TxtKfly.Size = New System.Drawing.Size(50, 20)
        Me.TxtKfly.TabIndex = 384
        Me.TxtKfly.Tag = ""
        Me.TxtKfly.Text = "0.7"
        Me.TxtKfly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtKflx
        '
        Me.TxtKflx.Location = New System.Drawing.Point(292, 81)
        Me.TxtKflx.Name = "TxtKflx"
        Me.TxtKflx.Size = New System.Drawing.Size(50, 20)
        Me.TxtKflx.TabIndex = 381
        Me.TxtKflx.Tag = ""
        Me.TxtKflx.Text = "0.7"
        Me.TxtKflx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(100, 84)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(185, 13)
        Me.Label32.TabIndex = 383
        Me.Label32.Text = "Dans le sens de la faible inertie - Kflx :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(33, 41)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(252, 13)
        Me.Label23.TabIndex = 382
        Me.Label23.Text = "Coefficient de flambement K renseigné directement :"
        '
        'TpKxcalcul
        '
        Me.TpKxcalcul.Controls.Add(Me.RbtnNonContrevente)
        Me.TpKxcalcul.Controls.Add(Me.RbtnContrevente)
        Me.TpKxcalcul.Controls.Add(Me.TxtI1d)
        Me.TpKxcalcul.Controls.Add(Me.Txtmu1d)
        Me.TpKxcalcul.Controls.Add(Me.TxtL1d)
        Me.TpKxcalcul.Controls.Add(Me.TxtI1g)
        Me.TpKxcalcul.Controls.Add(Me.Txtmu1g)
        Me.TpKxcalcul.Controls.Add(Me.TxtL1g)
        Me.TpKxcalcul.Controls.Add(Me.TxtI1b)
        Me.TpKxcalcul.Controls.Add(Me.TxtL1b)
        Me.TpKxcalcul.Controls.Add(Me.TxtI2d)
        Me.TpKxcalcul.Controls.Add(Me.Txtmu2d)
        Me.TpKxcalcul.Controls.Add(Me.TxtL2d)
        Me.TpKxcalcul.Controls.Add(Me.TxtI2g)
        Me.TpKxcalcul.Controls.Add(Me.Txtmu2g)
        Me.TpKxcalcul.Controls.Add(Me.TxtL2g)
        Me.TpKxcalcul.Controls.Add(Me.TxtI2h)
        Me.TpKxcalcul.Controls.Add(Me.TxtL2h)
        Me.TpKxcalcul.Controls.Add(Me.Label42)
        Me.TpKxcalcul.Controls.Add(Me.Label43)
        Me.TpKxcalcul.Controls.Add(Me.Label44)
        Me.TpKxcalcul.Controls.Add(Me.Label45)
        Me.TpKxcalcul.Controls.Add(Me.Label46)
        Me.TpKxcalcul.Controls.Add(Me.ChkbPoutDinf)
        Me.TpKxcalcul.Controls.Add(Me.Label47)
        Me.TpKxcalcul.Controls.Add(Me.Label48)
        Me.TpKxcalcul.Controls.Add(Me.Label49)
        Me.TpKxcalcul.Controls.Add(Me.Label50)
        Me.TpKxcalcul.Controls.Add(Me.Label51)
        Me.TpKxcalcul.Controls.Add(Me.ChkbPoutGinf)
        Me.TpKxcalcul.Controls.Add(Me.Label53)
        Me.TpKxcalcul.Controls.Add(Me.Label54)
        Me.TpKxcalcul.Controls.Add(Me.Label55)
        Me.TpKxcalcul.Controls.Add(Me.Label56)
        Me.TpKxcalcul.Controls.Add(Me.ChkbPotinf)
        Me.TpKxcalcul.Controls.Add(Me.Label37)
        Me.TpKxcalcul.Controls.Add(Me.Label38)
        Me.TpKxcalcul.Controls.Add(Me.Label39)
        Me.TpKxcalcul.Controls.Add(Me.Label40)
        Me.TpKxcalcul.Controls.Add(Me.Label41)
        Me.TpKxcalcul.Controls.Add(Me.ChkbPoutDsup)
        Me.TpKxcalcul.Controls.Add(Me.Label30)
        Me.TpKxcalcul.Controls.Add(Me.Label33)
        Me.TpKxcalcul.Controls.Add(Me.Label34)
        Me.TpKxcalcul.Controls.Add(Me.Label35)
        Me.TpKxcalcul.Controls.Add(Me.Label36)
        Me.TpKxcalcul.Controls.Add(Me.ChkbPoutGsup)
        Me.TpKxcalcul.Controls.Add(Me.Label28)
        Me.TpKxcalcul.Controls.Add(Me.Label29)
        Me.TpKxcalcul.Controls.Add(Me.Label26)
        Me.TpKxcalcul.Controls.Add(Me.Label25)
        Me.TpKxcalcul.Controls.Add(Me.ChkbPotsup)
        Me.TpKxcalcul.Controls.Add(Me.PbK)
        Me.TpKxcalcul.Location = New System.Drawing.Point(4, 22)
        Me.TpKxcalcul.Name = "TpKxcalcul"
        Me.TpKxcalcul.Padding = New System.Windows.Forms.Padding(3)
        Me.TpKxcalcul.Size = New System.Drawing.Size(508, 357)
        Me.TpKxcalcul.TabIndex = 1
        Me.TpKxcalcul.Text = "K calculé suivant x"
        Me.TpKxcalcul.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(411, 285)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(31, 13)
        Me.Label42.TabIndex = 52
        Me.Label42.Text = "µ1d :"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(384, 285)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(21, 13)
        Me.Label43.TabIndex = 51
        Me.Label43.Text = "(m)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(295, 285)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(31, 13)
        Me.Label44.TabIndex = 50
        Me.Label44.Text = "L1d :"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(262, 285)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 13)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "(m4)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(174, 285)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 13)
        Me.Label46.TabIndex = 48
        Me.Label46.Text = "I1d :"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(411, 233)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 13)
        Me.Label47.TabIndex = 43
        Me.Label47.Text = "µ1g :"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(384, 233)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(21, 13)
        Me.Label48.TabIndex = 42
        Me.Label48.Text = "(m)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(295, 233)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 13)
        Me.Label49.TabIndex = 41
        Me.Label49.Text = "L1g :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(262, 233)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(27, 13)
        Me.Label50.TabIndex = 40
        Me.Label50.Text = "(m4)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(174, 233)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(28, 13)
        Me.Label51.TabIndex = 39
        Me.Label51.Text = "I1g :"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(384, 186)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(21, 13)
        Me.Label53.TabIndex = 33
        Me.Label53.Text = "(m)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(295, 186)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(31, 13)
        Me.Label54.TabIndex = 32
        Me.Label54.Text = "L1b :"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(262, 186)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(27, 13)
        Me.Label55.TabIndex = 31
        Me.Label55.Text = "(m4)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(174, 186)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(28, 13)
        Me.Label56.TabIndex = 30
        Me.Label56.Text = "I1b :"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(411, 128)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(31, 13)
        Me.Label37.TabIndex = 25
        Me.Label37.Text = "µ2d :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(384, 128)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 13)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "(m)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(295, 128)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(31, 13)
        Me.Label39.TabIndex = 23
        Me.Label39.Text = "L2d :"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(262, 128)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(27, 13)
        Me.Label40.TabIndex = 22
        Me.Label40.Text = "(m4)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(174, 128)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(28, 13)
        Me.Label41.TabIndex = 21
        Me.Label41.Text = "I2d :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(411, 76)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 13)
        Me.Label30.TabIndex = 16
        Me.Label30.Text = "µ2g :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(384, 76)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(21, 13)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "(m)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(295, 76)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 13)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "L2g :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(262, 76)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "(m4)"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(174, 76)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 13)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "I2g :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(384, 29)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 13)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "(m)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(295, 29)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "L2h :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(262, 29)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 13)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "(m4)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(174, 29)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "I2h :"
        '
        'PbK
        '
        Me.PbK.Image = My.Resources.Resources.coefK
        Me.PbK.Location = New System.Drawing.Point(6, 20)
        Me.PbK.Name = "PbK"
        Me.PbK.Size = New System.Drawing.Size(156, 261)
        Me.PbK.TabIndex = 0
        Me.PbK.TabStop = False
        '
        'TpKycalcul
        '
        Me.TpKycalcul.Controls.Add(Me.ChkbKyindentiqueKx)
        Me.TpKycalcul.Controls.Add(Me.RadioButton1)
        Me.TpKycalcul.Controls.Add(Me.RadioButton2)
        Me.TpKycalcul.Controls.Add(Me.TextBox1)
        Me.TpKycalcul.Controls.Add(Me.TextBox2)
        Me.TpKycalcul.Controls.Add(Me.TextBox3)
        Me.TpKycalcul.Controls.Add(Me.TextBox4)
        Me.TpKycalcul.Controls.Add(Me.TextBox5)
        Me.TpKycalcul.Controls.Add(Me.TextBox6)
        Me.TpKycalcul.Controls.Add(Me.TextBox7)
        Me.TpKycalcul.Controls.Add(Me.TextBox8)
        Me.TpKycalcul.Controls.Add(Me.TextBox9)
        Me.TpKycalcul.Controls.Add(Me.TextBox10)
        Me.TpKycalcul.Controls.Add(Me.TextBox11)
        Me.TpKycalcul.Controls.Add(Me.TextBox12)
        Me.TpKycalcul.Controls.Add(Me.TextBox13)
        Me.TpKycalcul.Controls.Add(Me.TextBox14)
        Me.TpKycalcul.Controls.Add(Me.TextBox15)
        Me.TpKycalcul.Controls.Add(Me.TextBox16)
        Me.TpKycalcul.Controls.Add(Me.Label57)
        Me.TpKycalcul.Controls.Add(Me.Label58)
        Me.TpKycalcul.Controls.Add(Me.Label59)
        Me.TpKycalcul.Controls.Add(Me.Label60)
        Me.TpKycalcul.Controls.Add(Me.Label61)
        Me.TpKycalcul.Controls.Add(Me.CheckBox1)
        Me.TpKycalcul.Controls.Add(Me.Label62)
        Me.TpKycalcul.Controls.Add(Me.Label63)
        Me.TpKycalcul.Controls.Add(Me.Label64)
        Me.TpKycalcul.Controls.Add(Me.Label65)
        Me.TpKycalcul.Controls.Add(Me.Label66)
        Me.TpKycalcul.Controls.Add(Me.CheckBox2)
        Me.TpKycalcul.Controls.Add(Me.Label67)
        Me.TpKycalcul.Controls.Add(Me.Label68)
        Me.TpKycalcul.Controls.Add(Me.Label69)
        Me.TpKycalcul.Controls.Add(Me.Label70)
        Me.TpKycalcul.Controls.Add(Me.CheckBox3)
        Me.TpKycalcul.Controls.Add(Me.Label71)
        Me.TpKycalcul.Controls.Add(Me.Label72)
        Me.TpKycalcul.Controls.Add(Me.Label73)
        Me.TpKycalcul.Controls.Add(Me.Label74)
        Me.TpKycalcul.Controls.Add(Me.Label75)
        Me.TpKycalcul.Controls.Add(Me.CheckBox4)
        Me.TpKycalcul.Controls.Add(Me.Label76)
        Me.TpKycalcul.Controls.Add(Me.Label77)
        Me.TpKycalcul.Controls.Add(Me.Label78)
        Me.TpKycalcul.Controls.Add(Me.Label79)
        Me.TpKycalcul.Controls.Add(Me.Label80)
        Me.TpKycalcul.Controls.Add(Me.CheckBox5)
        Me.TpKycalcul.Controls.Add(Me.Label81)
        Me.TpKycalcul.Controls.Add(Me.Label82)
        Me.TpKycalcul.Controls.Add(Me.Label83)
        Me.TpKycalcul.Controls.Add(Me.Label84)
        Me.TpKycalcul.Controls.Add(Me.CheckBox6)
        Me.TpKycalcul.Controls.Add(Me.PictureBox2)
        Me.TpKycalcul.Location = New System.Drawing.Point(4, 22)
        Me.TpKycalcul.Name = "TpKycalcul"
        Me.TpKycalcul.Size = New System.Drawing.Size(508, 357)
        Me.TpKycalcul.TabIndex = 2
        Me.TpKycalcul.Text = "K calculé suivant y"
        Me.TpKycalcul.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(412, 289)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(31, 13)
        Me.Label57.TabIndex = 105
        Me.Label57.Text = "µ1d :"
        Me.Label57.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(385, 289)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(21, 13)
        Me.Label58.TabIndex = 104
        Me.Label58.Text = "(m)"
        Me.Label58.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(296, 289)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(31, 13)
        Me.Label59.TabIndex = 103
        Me.Label59.Text = "L1d :"
        Me.Label59.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(263, 289)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(27, 13)
        Me.Label60.TabIndex = 102
        Me.Label60.Text = "(m4)"
        Me.Label60.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(175, 289)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(28, 13)
        Me.Label61.TabIndex = 101
        Me.Label61.Text = "I1d :"
        Me.Label61.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(412, 237)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(31, 13)
        Me.Label62.TabIndex = 96
        Me.Label62.Text = "µ1g :"
        Me.Label62.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(385, 237)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(21, 13)
        Me.Label63.TabIndex = 95
        Me.Label63.Text = "(m)"
        Me.Label63.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(296, 237)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(31, 13)
        Me.Label64.TabIndex = 94
        Me.Label64.Text = "L1g :"
        Me.Label64.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(263, 237)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(27, 13)
        Me.Label65.TabIndex = 93
        Me.Label65.Text = "(m4)"
        Me.Label65.Visible = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(175, 237)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(28, 13)
        Me.Label66.TabIndex = 92
        Me.Label66.Text = "I1g :"
        Me.Label66.Visible = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(385, 190)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(21, 13)
        Me.Label67.TabIndex = 88
        Me.Label67.Text = "(m)"
        Me.Label67.Visible = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(296, 190)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(31, 13)
        Me.Label68.TabIndex = 87
        Me.Label68.Text = "L1b :"
        Me.Label68.Visible = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(263, 190)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(27, 13)
        Me.Label69.TabIndex = 86
        Me.Label69.Text = "(m4)"
        Me.Label69.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(175, 190)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(28, 13)
        Me.Label70.TabIndex = 85
        Me.Label70.Text = "I1b :"
        Me.Label70.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(412, 132)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(31, 13)
        Me.Label71.TabIndex = 80
        Me.Label71.Text = "µ2d :"
        Me.Label71.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(385, 132)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(21, 13)
        Me.Label72.TabIndex = 79
        Me.Label72.Text = "(m)"
        Me.Label72.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(296, 132)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(31, 13)
        Me.Label73.TabIndex = 78
        Me.Label73.Text = "L2d :"
        Me.Label73.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(263, 132)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(27, 13)
        Me.Label74.TabIndex = 77
        Me.Label74.Text = "(m4)"
        Me.Label74.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(175, 132)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(28, 13)
        Me.Label75.TabIndex = 76
        Me.Label75.Text = "I2d :"
        Me.Label75.Visible = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(412, 80)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(31, 13)
        Me.Label76.TabIndex = 71
        Me.Label76.Text = "µ2g :"
        Me.Label76.Visible = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(385, 80)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(21, 13)
        Me.Label77.TabIndex = 70
        Me.Label77.Text = "(m)"
        Me.Label77.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(296, 80)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(31, 13)
        Me.Label78.TabIndex = 69
        Me.Label78.Text = "L2g :"
        Me.Label78.Visible = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(263, 80)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(27, 13)
        Me.Label79.TabIndex = 68
        Me.Label79.Text = "(m4)"
        Me.Label79.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(175, 80)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(28, 13)
        Me.Label80.TabIndex = 67
        Me.Label80.Text = "I2g :"
        Me.Label80.Visible = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(385, 33)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(21, 13)
        Me.Label81.TabIndex = 63
        Me.Label81.Text = "(m)"
        Me.Label81.Visible = False
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(296, 33)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(31, 13)
        Me.Label82.TabIndex = 62
        Me.Label82.Text = "L2h :"
        Me.Label82.Visible = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(263, 33)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(27, 13)
        Me.Label83.TabIndex = 61
        Me.Label83.Text = "(m4)"
        Me.Label83.Visible = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(175, 33)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(28, 13)
        Me.Label84.TabIndex = 60
        Me.Label84.Text = "I2h :"
        Me.Label84.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.coefK
        Me.PictureBox2.Location = New System.Drawing.Point(7, 24)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(156, 261)
        Me.PictureBox2.TabIndex = 58
        Me.PictureBox2.TabStop = False
        '
        'CbLin5
        '
        Me.CbLin5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin5.FormattingEnabled = True
        Me.CbLin5.Location = New System.Drawing.Point(183, 37)
        Me.CbLin5.Name = "CbLin5"
        Me.CbLin5.Size = New System.Drawing.Size(60, 21)
        Me.CbLin5.TabIndex = 375
        Me.CbLin5.Tag = "lineaire"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(109, 13)
        Me.Label15.TabIndex = 377
        Me.Label15.Text = "Hauteur libre poteau :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 13)
        Me.Label16.TabIndex = 376
        Me.Label16.Text = "Elancement poteau :"
        '
        'TpEffort
        '
        Me.TpEffort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TpEffort.Controls.Add(Me.Label17)
        Me.TpEffort.Controls.Add(Me.TC1)
        Me.TpEffort.Location = New System.Drawing.Point(4, 22)
        Me.TpEffort.Name = "TpEffort"
        Me.TpEffort.Size = New System.Drawing.Size(684, 502)
        Me.TpEffort.TabIndex = 2
        Me.TpEffort.Text = "Efforts"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(155, 13)
        Me.Label17.TabIndex = 380
        Me.Label17.Text = "Efforts appliqués sur le poteau :"
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.TPglobal)
        Me.TC1.Controls.Add(Me.TPdetail)
        Me.TC1.Location = New System.Drawing.Point(6, 47)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(599, 437)
        Me.TC1.TabIndex = 379
        '
        'TPglobal
        '
        Me.TPglobal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TPglobal.Controls.Add(Me.Label8)
        Me.TPglobal.Controls.Add(Me.Label96)
        Me.TPglobal.Controls.Add(Me.Label92)
        Me.TPglobal.Controls.Add(Me.ComboBox4)
        Me.TPglobal.Controls.Add(Me.TextBox20)
        Me.TPglobal.Controls.Add(Me.Label93)
        Me.TPglobal.Controls.Add(Me.CbEffMs2x)
        Me.TPglobal.Controls.Add(Me.TxtMs2x)
        Me.TPglobal.Controls.Add(Me.Label94)
        Me.TPglobal.Controls.Add(Me.Label95)
        Me.TPglobal.Controls.Add(Me.ComboBox6)
        Me.TPglobal.Controls.Add(Me.TextBox22)
        Me.TPglobal.Controls.Add(Me.GbDistribMy)
        Me.TPglobal.Controls.Add(Me.GbDistribMx)
        Me.TPglobal.Controls.Add(Me.Label31)
        Me.TPglobal.Controls.Add(Me.Label19)
        Me.TPglobal.Controls.Add(Me.ComboBox2)
        Me.TPglobal.Controls.Add(Me.TextBox18)
        Me.TPglobal.Controls.Add(Me.Label24)
        Me.TPglobal.Controls.Add(Me.CbEffMu2x)
        Me.TPglobal.Controls.Add(Me.TxtMu2x)
        Me.TPglobal.Controls.Add(Me.Label27)
        Me.TPglobal.Controls.Add(Me.Label14)
        Me.TPglobal.Controls.Add(Me.ComboBox1)
        Me.TPglobal.Controls.Add(Me.TextBox17)
        Me.TPglobal.Controls.Add(Me.Label13)
        Me.TPglobal.Controls.Add(Me.CbEffMu1x)
        Me.TPglobal.Controls.Add(Me.TxtMu1x)
        Me.TPglobal.Controls.Add(Me.CbEffNu1)
        Me.TPglobal.Controls.Add(Me.TxtNu)
        Me.TPglobal.Controls.Add(Me.Label7)
        Me.TPglobal.Controls.Add(Me.Label6)
        Me.TPglobal.Controls.Add(Me.Label4)
        Me.TPglobal.Controls.Add(Me.CbEffMs1x)
        Me.TPglobal.Controls.Add(Me.TxtMs1x)
        Me.TPglobal.Controls.Add(Me.CbEffNs1)
        Me.TPglobal.Controls.Add(Me.TxtNs)
        Me.TPglobal.Controls.Add(Me.Label9)
        Me.TPglobal.Controls.Add(Me.Label5)
        Me.TPglobal.Location = New System.Drawing.Point(4, 22)
        Me.TPglobal.Name = "TPglobal"
        Me.TPglobal.Padding = New System.Windows.Forms.Padding(3)
        Me.TPglobal.Size = New System.Drawing.Size(591, 411)
        Me.TPglobal.TabIndex = 0
        Me.TPglobal.Text = "Sous forme globale"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(323, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 393
        Me.Label8.Text = "Suivant x:"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(324, 72)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(138, 13)
        Me.Label96.TabIndex = 392
        Me.Label96.Text = "Moment en tête de poteau :"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(324, 257)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(54, 13)
        Me.Label92.TabIndex = 391
        Me.Label92.Text = "Suivant y:"
        Me.Label92.Visible = False
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Enabled = False
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(450, 255)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox4.TabIndex = 390
        Me.ComboBox4.Visible = False
        '
        'TextBox20
        '
        Me.TextBox20.Enabled = False
        Me.TextBox20.Location = New System.Drawing.Point(384, 254)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(50, 20)
        Me.TextBox20.TabIndex = 389
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox20.Visible = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(324, 216)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(54, 13)
        Me.Label93.TabIndex = 388
        Me.Label93.Text = "Suivant x:"
        '
        'CbEffMs2x
        '
        Me.CbEffMs2x.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffMs2x.FormattingEnabled = True
        Me.CbEffMs2x.Location = New System.Drawing.Point(450, 214)
        Me.CbEffMs2x.Name = "CbEffMs2x"
        Me.CbEffMs2x.Size = New System.Drawing.Size(60, 21)
        Me.CbEffMs2x.TabIndex = 386
        '
        'TxtMs2x
        '
        Me.TxtMs2x.Location = New System.Drawing.Point(384, 213)
        Me.TxtMs2x.Name = "TxtMs2x"
        Me.TxtMs2x.Size = New System.Drawing.Size(50, 20)
        Me.TxtMs2x.TabIndex = 385
        Me.TxtMs2x.Text = "1296"
        Me.TxtMs2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(324, 183)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(140, 13)
        Me.Label94.TabIndex = 387
        Me.Label94.Text = "Moment en pied de poteau :"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(323, 142)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(54, 13)
        Me.Label95.TabIndex = 384
        Me.Label95.Text = "Suivant y:"
        Me.Label95.Visible = False
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Enabled = False
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(449, 140)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox6.TabIndex = 383
        Me.ComboBox6.Visible = False
        '
        'TextBox22
        '
        Me.TextBox22.Enabled = False
        Me.TextBox22.Location = New System.Drawing.Point(383, 139)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(50, 20)
        Me.TextBox22.TabIndex = 382
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox22.Visible = False
        '
        'GbDistribMy
        '
        Me.GbDistribMy.Controls.Add(Me.RbtnMyTriangSym)
        Me.GbDistribMy.Controls.Add(Me.RbtnMyParabolique)
        Me.GbDistribMy.Controls.Add(Me.RbtnMyConstant)
        Me.GbDistribMy.Enabled = False
        Me.GbDistribMy.Location = New System.Drawing.Point(22, 368)
        Me.GbDistribMy.Name = "GbDistribMy"
        Me.GbDistribMy.Size = New System.Drawing.Size(520, 36)
        Me.GbDistribMy.TabIndex = 381
        Me.GbDistribMy.TabStop = False
        Me.GbDistribMy.Text = "Suivant x :"
        Me.GbDistribMy.Visible = False
        '
        'RbtnMyTriangSym
        '
        Me.RbtnMyTriangSym.AutoSize = True
        Me.RbtnMyTriangSym.Location = New System.Drawing.Point(307, 15)
        Me.RbtnMyTriangSym.Name = "RbtnMyTriangSym"
        Me.RbtnMyTriangSym.Size = New System.Drawing.Size(170, 17)
        Me.RbtnMyTriangSym.TabIndex = 2
        Me.RbtnMyTriangSym.TabStop = True
        Me.RbtnMyTriangSym.Text = "Moment triangulaire symétrique"
        Me.RbtnMyTriangSym.UseVisualStyleBackColor = True
        '
        'RbtnMyParabolique
        '
        Me.RbtnMyParabolique.AutoSize = True
        Me.RbtnMyParabolique.Location = New System.Drawing.Point(165, 15)
        Me.RbtnMyParabolique.Name = "RbtnMyParabolique"
        Me.RbtnMyParabolique.Size = New System.Drawing.Size(121, 17)
        Me.RbtnMyParabolique.TabIndex = 1
        Me.RbtnMyParabolique.TabStop = True
        Me.RbtnMyParabolique.Text = "Moment parabolique"
        Me.RbtnMyParabolique.UseVisualStyleBackColor = True
        '
        'RbtnMyConstant
        '
        Me.RbtnMyConstant.AutoSize = True
        Me.RbtnMyConstant.Location = New System.Drawing.Point(25, 15)
        Me.RbtnMyConstant.Name = "RbtnMyConstant"
        Me.RbtnMyConstant.Size = New System.Drawing.Size(107, 17)
        Me.RbtnMyConstant.TabIndex = 0
        Me.RbtnMyConstant.TabStop = True
        Me.RbtnMyConstant.Text = "Moment constant"
        Me.RbtnMyConstant.UseVisualStyleBackColor = True
        '
        'GbDistribMx
        '
        Me.GbDistribMx.Controls.Add(Me.RbtnMxTriangSym)
        Me.GbDistribMx.Controls.Add(Me.RbtnMxParabolique)
        Me.GbDistribMx.Controls.Add(Me.RbtnMxConstant)
        Me.GbDistribMx.Location = New System.Drawing.Point(22, 326)
        Me.GbDistribMx.Name = "GbDistribMx"
        Me.GbDistribMx.Size = New System.Drawing.Size(520, 36)
        Me.GbDistribMx.TabIndex = 380
        Me.GbDistribMx.TabStop = False
        Me.GbDistribMx.Text = "Suivant x :"
        '
        'RbtnMxTriangSym
        '
        Me.RbtnMxTriangSym.AutoSize = True
        Me.RbtnMxTriangSym.Location = New System.Drawing.Point(307, 15)
        Me.RbtnMxTriangSym.Name = "RbtnMxTriangSym"
        Me.RbtnMxTriangSym.Size = New System.Drawing.Size(170, 17)
        Me.RbtnMxTriangSym.TabIndex = 2
        Me.RbtnMxTriangSym.TabStop = True
        Me.RbtnMxTriangSym.Text = "Moment triangulaire symétrique"
        Me.RbtnMxTriangSym.UseVisualStyleBackColor = True
        '
        'RbtnMxParabolique
        '
        Me.RbtnMxParabolique.AutoSize = True
        Me.RbtnMxParabolique.Location = New System.Drawing.Point(165, 15)
        Me.RbtnMxParabolique.Name = "RbtnMxParabolique"
        Me.RbtnMxParabolique.Size = New System.Drawing.Size(121, 17)
        Me.RbtnMxParabolique.TabIndex = 1
        Me.RbtnMxParabolique.TabStop = True
        Me.RbtnMxParabolique.Text = "Moment parabolique"
        Me.RbtnMxParabolique.UseVisualStyleBackColor = True
        '
        'RbtnMxConstant
        '
        Me.RbtnMxConstant.AutoSize = True
        Me.RbtnMxConstant.Location = New System.Drawing.Point(25, 15)
        Me.RbtnMxConstant.Name = "RbtnMxConstant"
        Me.RbtnMxConstant.Size = New System.Drawing.Size(107, 17)
        Me.RbtnMxConstant.TabIndex = 0
        Me.RbtnMxConstant.TabStop = True
        Me.RbtnMxConstant.Text = "Moment constant"
        Me.RbtnMxConstant.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(17, 305)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(205, 13)
        Me.Label31.TabIndex = 379
        Me.Label31.Text = "Distribution du moment le long du poteau :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(18, 261)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 378
        Me.Label19.Text = "Suivant y:"
        Me.Label19.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(144, 259)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox2.TabIndex = 377
        Me.ComboBox2.Visible = False
        '
        'TextBox18
        '
        Me.TextBox18.Enabled = False
        Me.TextBox18.Location = New System.Drawing.Point(78, 258)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(50, 20)
        Me.TextBox18.TabIndex = 376
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox18.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(18, 220)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 13)
        Me.Label24.TabIndex = 375
        Me.Label24.Text = "Suivant x:"
        '
        'CbEffMu2x
        '
        Me.CbEffMu2x.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffMu2x.FormattingEnabled = True
        Me.CbEffMu2x.Location = New System.Drawing.Point(144, 218)
        Me.CbEffMu2x.Name = "CbEffMu2x"
        Me.CbEffMu2x.Size = New System.Drawing.Size(60, 21)
        Me.CbEffMu2x.TabIndex = 373
        '
        'TxtMu2x
        '
        Me.TxtMu2x.Location = New System.Drawing.Point(78, 217)
        Me.TxtMu2x.Name = "TxtMu2x"
        Me.TxtMu2x.Size = New System.Drawing.Size(50, 20)
        Me.TxtMu2x.TabIndex = 372
        Me.TxtMu2x.Text = "1296"
        Me.TxtMu2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(18, 187)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 13)
        Me.Label27.TabIndex = 374
        Me.Label27.Text = "Moment en pied de poteau :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 371
        Me.Label14.Text = "Suivant y:"
        Me.Label14.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(143, 144)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox1.TabIndex = 370
        Me.ComboBox1.Visible = False
        '
        'TextBox17
        '
        Me.TextBox17.Enabled = False
        Me.TextBox17.Location = New System.Drawing.Point(77, 143)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(50, 20)
        Me.TextBox17.TabIndex = 369
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox17.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 105)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 368
        Me.Label13.Text = "Suivant x:"
        '
        'CbEffMu1x
        '
        Me.CbEffMu1x.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffMu1x.FormattingEnabled = True
        Me.CbEffMu1x.Location = New System.Drawing.Point(143, 103)
        Me.CbEffMu1x.Name = "CbEffMu1x"
        Me.CbEffMu1x.Size = New System.Drawing.Size(60, 21)
        Me.CbEffMu1x.TabIndex = 364
        '
        'TxtMu1x
        '
        Me.TxtMu1x.Location = New System.Drawing.Point(77, 102)
        Me.TxtMu1x.Name = "TxtMu1x"
        Me.TxtMu1x.Size = New System.Drawing.Size(50, 20)
        Me.TxtMu1x.TabIndex = 363
        Me.TxtMu1x.Text = "1296"
        Me.TxtMu1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbEffNu1
        '
        Me.CbEffNu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffNu1.FormattingEnabled = True
        Me.CbEffNu1.Location = New System.Drawing.Point(143, 40)
        Me.CbEffNu1.Name = "CbEffNu1"
        Me.CbEffNu1.Size = New System.Drawing.Size(60, 21)
        Me.CbEffNu1.TabIndex = 362
        '
        'TxtNu
        '
        Me.TxtNu.Location = New System.Drawing.Point(77, 40)
        Me.TxtNu.Name = "TxtNu"
        Me.TxtNu.Size = New System.Drawing.Size(50, 20)
        Me.TxtNu.TabIndex = 361
        Me.TxtNu.Text = "1296"
        Me.TxtNu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 13)
        Me.Label7.TabIndex = 367
        Me.Label7.Text = "Moment en tête de poteau :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(44, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 366
        Me.Label6.Text = "Nu :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 365
        Me.Label4.Text = "Efforts ELU:"
        '
        'CbEffMs1x
        '
        Me.CbEffMs1x.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffMs1x.FormattingEnabled = True
        Me.CbEffMs1x.Location = New System.Drawing.Point(449, 102)
        Me.CbEffMs1x.Name = "CbEffMs1x"
        Me.CbEffMs1x.Size = New System.Drawing.Size(60, 21)
        Me.CbEffMs1x.TabIndex = 357
        '
        'TxtMs1x
        '
        Me.TxtMs1x.Location = New System.Drawing.Point(383, 102)
        Me.TxtMs1x.Name = "TxtMs1x"
        Me.TxtMs1x.Size = New System.Drawing.Size(50, 20)
        Me.TxtMs1x.TabIndex = 356
        Me.TxtMs1x.Text = "1296"
        Me.TxtMs1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbEffNs1
        '
        Me.CbEffNs1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffNs1.FormattingEnabled = True
        Me.CbEffNs1.Location = New System.Drawing.Point(449, 40)
        Me.CbEffNs1.Name = "CbEffNs1"
        Me.CbEffNs1.Size = New System.Drawing.Size(60, 21)
        Me.CbEffNs1.TabIndex = 355
        '
        'TxtNs
        '
        Me.TxtNs.Location = New System.Drawing.Point(383, 40)
        Me.TxtNs.Name = "TxtNs"
        Me.TxtNs.Size = New System.Drawing.Size(50, 20)
        Me.TxtNs.TabIndex = 354
        Me.TxtNs.Text = "1296"
        Me.TxtNs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(339, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 359
        Me.Label9.Text = "Nsqp :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(326, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(243, 13)
        Me.Label5.TabIndex = 358
        Me.Label5.Text = "Efforts ELS sous combinaison Quasi-Permanente :"
        '
        'TPdetail
        '
        Me.TPdetail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TPdetail.Controls.Add(Me.CbEffMq)
        Me.TPdetail.Controls.Add(Me.txtMq)
        Me.TPdetail.Controls.Add(Me.CbEffMg)
        Me.TPdetail.Controls.Add(Me.txtMg)
        Me.TPdetail.Controls.Add(Me.Label21)
        Me.TPdetail.Controls.Add(Me.Label22)
        Me.TPdetail.Controls.Add(Me.ChkbPPpoteau)
        Me.TPdetail.Controls.Add(Me.CbEffNq)
        Me.TPdetail.Controls.Add(Me.txtNq)
        Me.TPdetail.Controls.Add(Me.CbEffNg)
        Me.TPdetail.Controls.Add(Me.txtNg)
        Me.TPdetail.Controls.Add(Me.Label18)
        Me.TPdetail.Controls.Add(Me.Label20)
        Me.TPdetail.Location = New System.Drawing.Point(4, 22)
        Me.TPdetail.Name = "TPdetail"
        Me.TPdetail.Padding = New System.Windows.Forms.Padding(3)
        Me.TPdetail.Size = New System.Drawing.Size(591, 411)
        Me.TPdetail.TabIndex = 1
        Me.TPdetail.Text = "Sous forme détaillée"
        '
        'CbEffMq
        '
        Me.CbEffMq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffMq.FormattingEnabled = True
        Me.CbEffMq.Location = New System.Drawing.Point(506, 56)
        Me.CbEffMq.Name = "CbEffMq"
        Me.CbEffMq.Size = New System.Drawing.Size(60, 21)
        Me.CbEffMq.TabIndex = 378
        '
        'txtMq
        '
        Me.txtMq.Location = New System.Drawing.Point(446, 56)
        Me.txtMq.Name = "txtMq"
        Me.txtMq.Size = New System.Drawing.Size(50, 20)
        Me.txtMq.TabIndex = 377
        Me.txtMq.Text = "1296"
        Me.txtMq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbEffMg
        '
        Me.CbEffMg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffMg.FormattingEnabled = True
        Me.CbEffMg.Location = New System.Drawing.Point(506, 17)
        Me.CbEffMg.Name = "CbEffMg"
        Me.CbEffMg.Size = New System.Drawing.Size(60, 21)
        Me.CbEffMg.TabIndex = 376
        '
        'txtMg
        '
        Me.txtMg.Location = New System.Drawing.Point(446, 17)
        Me.txtMg.Name = "txtMg"
        Me.txtMg.Size = New System.Drawing.Size(50, 20)
        Me.txtMg.TabIndex = 375
        Me.txtMg.Text = "1296"
        Me.txtMg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(362, 59)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 13)
        Me.Label21.TabIndex = 380
        Me.Label21.Text = "-  Moment Mq :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(359, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 13)
        Me.Label22.TabIndex = 379
        Me.Label22.Text = "-   Moment Mg :"
        '
        'ChkbPPpoteau
        '
        Me.ChkbPPpoteau.AutoSize = True
        Me.ChkbPPpoteau.Location = New System.Drawing.Point(9, 88)
        Me.ChkbPPpoteau.Name = "ChkbPPpoteau"
        Me.ChkbPPpoteau.Size = New System.Drawing.Size(185, 17)
        Me.ChkbPPpoteau.TabIndex = 374
        Me.ChkbPPpoteau.Text = "Intégrer le poids propre du poteau"
        Me.ChkbPPpoteau.UseVisualStyleBackColor = True
        '
        'CbEffNq
        '
        Me.CbEffNq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffNq.FormattingEnabled = True
        Me.CbEffNq.Location = New System.Drawing.Point(273, 52)
        Me.CbEffNq.Name = "CbEffNq"
        Me.CbEffNq.Size = New System.Drawing.Size(60, 21)
        Me.CbEffNq.TabIndex = 371
        '
        'txtNq
        '
        Me.txtNq.Location = New System.Drawing.Point(213, 52)
        Me.txtNq.Name = "txtNq"
        Me.txtNq.Size = New System.Drawing.Size(50, 20)
        Me.txtNq.TabIndex = 370
        Me.txtNq.Text = "1296"
        Me.txtNq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbEffNg
        '
        Me.CbEffNg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffNg.FormattingEnabled = True
        Me.CbEffNg.Location = New System.Drawing.Point(269, 17)
        Me.CbEffNg.Name = "CbEffNg"
        Me.CbEffNg.Size = New System.Drawing.Size(60, 21)
        Me.CbEffNg.TabIndex = 369
        '
        'txtNg
        '
        Me.txtNg.Location = New System.Drawing.Point(213, 17)
        Me.txtNg.Name = "txtNg"
        Me.txtNg.Size = New System.Drawing.Size(50, 20)
        Me.txtNg.TabIndex = 368
        Me.txtNg.Text = "1296"
        Me.txtNg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(199, 13)
        Me.Label18.TabIndex = 373
        Me.Label18.Text = "Charge d'exploitation :  Effort normal Nq :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(11, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(197, 13)
        Me.Label20.TabIndex = 372
        Me.Label20.Text = "Charge permanente :  Effort normal  Ng :"
        '
        'TpEnvironnement
        '
        Me.TpEnvironnement.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TpEnvironnement.Controls.Add(Me.GroupBox1)
        Me.TpEnvironnement.Controls.Add(Me.GbFluage)
        Me.TpEnvironnement.Location = New System.Drawing.Point(4, 22)
        Me.TpEnvironnement.Name = "TpEnvironnement"
        Me.TpEnvironnement.Size = New System.Drawing.Size(684, 502)
        Me.TpEnvironnement.TabIndex = 3
        Me.TpEnvironnement.Text = "Environnement"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TxtDeltaN)
        Me.GroupBox1.Controls.Add(Me.chkbMethodeCourbure)
        Me.GroupBox1.Controls.Add(Me.ChkbMethodeRigidite)
        Me.GroupBox1.Controls.Add(Me.ChkbMethodeGeneral)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 335)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(655, 151)
        Me.GroupBox1.TabIndex = 375
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Méthode de vérification :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(454, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 380
        Me.Label12.Text = "(%)"
        '
        'TxtDeltaN
        '
        Me.TxtDeltaN.Location = New System.Drawing.Point(402, 27)
        Me.TxtDeltaN.Name = "TxtDeltaN"
        Me.TxtDeltaN.Size = New System.Drawing.Size(46, 20)
        Me.TxtDeltaN.TabIndex = 379
        Me.TxtDeltaN.Text = "10"
        '
        'chkbMethodeCourbure
        '
        Me.chkbMethodeCourbure.AutoSize = True
        Me.chkbMethodeCourbure.Location = New System.Drawing.Point(6, 118)
        Me.chkbMethodeCourbure.Name = "chkbMethodeCourbure"
        Me.chkbMethodeCourbure.Size = New System.Drawing.Size(256, 17)
        Me.chkbMethodeCourbure.TabIndex = 365
        Me.chkbMethodeCourbure.Text = "Suivant méthode courbure (EN1992 -1-1: §5.8.8)"
        Me.chkbMethodeCourbure.UseVisualStyleBackColor = True
        '
        'ChkbMethodeRigidite
        '
        Me.ChkbMethodeRigidite.AutoSize = True
        Me.ChkbMethodeRigidite.Location = New System.Drawing.Point(6, 74)
        Me.ChkbMethodeRigidite.Name = "ChkbMethodeRigidite"
        Me.ChkbMethodeRigidite.Size = New System.Drawing.Size(304, 17)
        Me.ChkbMethodeRigidite.TabIndex = 364
        Me.ChkbMethodeRigidite.Text = "Suivant méthode de rigidité nominale (EN1992 -1-1: §5.8.7)"
        Me.ChkbMethodeRigidite.UseVisualStyleBackColor = True
        '
        'GbFluage
        '
        Me.GbFluage.Controls.Add(Me.ChkbFluageMethodeGenerale)
        Me.GbFluage.Controls.Add(Me.GbEleFluage)
        Me.GbFluage.Controls.Add(Me.TxtPhiInf)
        Me.GbFluage.Controls.Add(Me.RbtnPhiCalcule)
        Me.GbFluage.Controls.Add(Me.RbtnPhiImpose)
        Me.GbFluage.Location = New System.Drawing.Point(12, 17)
        Me.GbFluage.Name = "GbFluage"
        Me.GbFluage.Size = New System.Drawing.Size(513, 294)
        Me.GbFluage.TabIndex = 373
        Me.GbFluage.TabStop = False
        Me.GbFluage.Text = "Détermination du coefficient de fluage final :"
        '
        'GbEleFluage
        '
        Me.GbEleFluage.Controls.Add(Me.CbTinf)
        Me.GbEleFluage.Controls.Add(Me.Label86)
        Me.GbEleFluage.Controls.Add(Me.Label87)
        Me.GbEleFluage.Controls.Add(Me.Label88)
        Me.GbEleFluage.Controls.Add(Me.Label89)
        Me.GbEleFluage.Controls.Add(Me.Label90)
        Me.GbEleFluage.Controls.Add(Me.txtT0)
        Me.GbEleFluage.Controls.Add(Me.txtRH)
        Me.GbEleFluage.Controls.Add(Me.CbClasse)
        Me.GbEleFluage.Controls.Add(Me.Label91)
        Me.GbEleFluage.Location = New System.Drawing.Point(13, 72)
        Me.GbEleFluage.Name = "GbEleFluage"
        Me.GbEleFluage.Size = New System.Drawing.Size(339, 187)
        Me.GbEleFluage.TabIndex = 3
        Me.GbEleFluage.TabStop = False
        Me.GbEleFluage.Text = "Eléments pour calcul du coefficient de fluage :"
        '
        'CbTinf
        '
        Me.CbTinf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTinf.FormattingEnabled = True
        Me.CbTinf.Items.AddRange(New Object() {"10 ans", "25 ans", "50 ans ", "100 ans"})
        Me.CbTinf.Location = New System.Drawing.Point(144, 133)
        Me.CbTinf.Name = "CbTinf"
        Me.CbTinf.Size = New System.Drawing.Size(121, 21)
        Me.CbTinf.TabIndex = 382
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(13, 136)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(125, 13)
        Me.Label86.TabIndex = 381
        Me.Label86.Text = "Chargement age final t∞ :"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(196, 101)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(35, 13)
        Me.Label87.TabIndex = 380
        Me.Label87.Text = "(jours)"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(9, 101)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(129, 13)
        Me.Label88.TabIndex = 379
        Me.Label88.Text = "Chargement age initial t0 :"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(196, 67)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(21, 13)
        Me.Label89.TabIndex = 378
        Me.Label89.Text = "(%)"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(29, 67)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(109, 13)
        Me.Label90.TabIndex = 377
        Me.Label90.Text = " Taux d'humidité RH :"
        '
        'txtT0
        '
        Me.txtT0.Location = New System.Drawing.Point(144, 98)
        Me.txtT0.Name = "txtT0"
        Me.txtT0.Size = New System.Drawing.Size(46, 20)
        Me.txtT0.TabIndex = 376
        '
        'txtRH
        '
        Me.txtRH.Location = New System.Drawing.Point(144, 64)
        Me.txtRH.Name = "txtRH"
        Me.txtRH.Size = New System.Drawing.Size(46, 20)
        Me.txtRH.TabIndex = 375
        '
        'CbClasse
        '
        Me.CbClasse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbClasse.FormattingEnabled = True
        Me.CbClasse.Items.AddRange(New Object() {"Classe S", "Classe N", "Classe R"})
        Me.CbClasse.Location = New System.Drawing.Point(144, 19)
        Me.CbClasse.Name = "CbClasse"
        Me.CbClasse.Size = New System.Drawing.Size(127, 21)
        Me.CbClasse.TabIndex = 373
        Me.CbClasse.TabStop = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(42, 22)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(93, 13)
        Me.Label91.TabIndex = 374
        Me.Label91.Text = "Classe du ciment :"
        '
        'TxtPhiInf
        '
        Me.TxtPhiInf.Location = New System.Drawing.Point(157, 33)
        Me.TxtPhiInf.Name = "TxtPhiInf"
        Me.TxtPhiInf.Size = New System.Drawing.Size(56, 20)
        Me.TxtPhiInf.TabIndex = 2
        Me.TxtPhiInf.Text = "2"
        '
        'RbtnPhiCalcule
        '
        Me.RbtnPhiCalcule.AutoSize = True
        Me.RbtnPhiCalcule.Location = New System.Drawing.Point(254, 34)
        Me.RbtnPhiCalcule.Name = "RbtnPhiCalcule"
        Me.RbtnPhiCalcule.Size = New System.Drawing.Size(98, 17)
        Me.RbtnPhiCalcule.TabIndex = 1
        Me.RbtnPhiCalcule.TabStop = True
        Me.RbtnPhiCalcule.Text = "Valeur calculée"
        Me.RbtnPhiCalcule.UseVisualStyleBackColor = True
        '
        'RbtnPhiImpose
        '
        Me.RbtnPhiImpose.AutoSize = True
        Me.RbtnPhiImpose.Checked = True
        Me.RbtnPhiImpose.Location = New System.Drawing.Point(19, 34)
        Me.RbtnPhiImpose.Name = "RbtnPhiImpose"
        Me.RbtnPhiImpose.Size = New System.Drawing.Size(132, 17)
        Me.RbtnPhiImpose.TabIndex = 0
        Me.RbtnPhiImpose.TabStop = True
        Me.RbtnPhiImpose.Text = "Valeur imposée - φ∞ = "
        Me.RbtnPhiImpose.UseVisualStyleBackColor = True
        '
        'TpResultats
        '
        Me.TpResultats.Controls.Add(Me.RtBox)
        Me.TpResultats.Location = New System.Drawing.Point(4, 22)
        Me.TpResultats.Name = "TpResultats"
        Me.TpResultats.Size = New System.Drawing.Size(684, 502)
        Me.TpResultats.TabIndex = 4
        Me.TpResultats.Text = "Résultats"
        Me.TpResultats.UseVisualStyleBackColor = True
        '
        'RtBox
        '
        Me.RtBox.Location = New System.Drawing.Point(3, 3)
        Me.RtBox.Name = "RtBox"
        Me.RtBox.ReadOnly = True
        Me.RtBox.ShowSelectionMargin = True
        Me.RtBox.Size = New System.Drawing.Size(678, 496)
        Me.RtBox.TabIndex = 0
        Me.RtBox.Text = "Aucun résultat affichable"
        '
        'BtnZero
        '
        Me.BtnZero.Image = CType(resources.GetObject("BtnZero.Image"), System.Drawing.Image)
        Me.BtnZero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnZero.Location = New System.Drawing.Point(726, 34)
        Me.BtnZero.Name = "BtnZero"
        Me.BtnZero.Size = New System.Drawing.Size(110, 25)
        Me.BtnZero.TabIndex = 389
        Me.BtnZero.Text = "Effacer"
        Me.BtnZero.UseVisualStyleBackColor = True
        '
        'BtnFichier
        '
        Me.BtnFichier.Image = CType(resources.GetObject("BtnFichier.Image"), System.Drawing.Image)
        Me.BtnFichier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFichier.Location = New System.Drawing.Point(726, 152)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(110, 25)
        Me.BtnFichier.TabIndex = 387
        Me.BtnFichier.Text = "Fichier"
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BtnAffichageCourbure
        '
        Me.BtnAffichageCourbure.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAffichageCourbure.Location = New System.Drawing.Point(726, 452)
        Me.BtnAffichageCourbure.Name = "BtnAffichageCourbure"
        Me.BtnAffichageCourbure.Size = New System.Drawing.Size(110, 25)
        Me.BtnAffichageCourbure.TabIndex = 450
        Me.BtnAffichageCourbure.Text = "Affichage e = f(1/r)"
        Me.BtnAffichageCourbure.UseVisualStyleBackColor = True
        Me.BtnAffichageCourbure.Visible = False
        '
        'frmPoteau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 552)
        Me.Controls.Add(Me.BtnAffichageCourbure)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnZero)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.TcGeneral)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPoteau"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vérification de poteau suivant l'eurocode 2"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TcGeneral.ResumeLayout(False)
        Me.TpMatCoffrage.ResumeLayout(False)
        Me.TpMatCoffrage.PerformLayout()
        Me.GbModelisation.ResumeLayout(False)
        Me.GbModelisation.PerformLayout()
        Me.GbCoffrage.ResumeLayout(False)
        Me.GbCoffrage.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvHA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TpElancement.ResumeLayout(False)
        Me.TpElancement.PerformLayout()
        Me.TcK.ResumeLayout(False)
        Me.TpKdirect.ResumeLayout(False)
        Me.TpKdirect.PerformLayout()
        Me.TpKxcalcul.ResumeLayout(False)
        Me.TpKxcalcul.PerformLayout()
        CType(Me.PbK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TpKycalcul.ResumeLayout(False)
        Me.TpKycalcul.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TpEffort.ResumeLayout(False)
        Me.TpEffort.PerformLayout()
        Me.TC1.ResumeLayout(False)
        Me.TPglobal.ResumeLayout(False)
        Me.TPglobal.PerformLayout()
        Me.GbDistribMy.ResumeLayout(False)
        Me.GbDistribMy.PerformLayout()
        Me.GbDistribMx.ResumeLayout(False)
        Me.GbDistribMx.PerformLayout()
        Me.TPdetail.ResumeLayout(False)
        Me.TPdetail.PerformLayout()
        Me.TpEnvironnement.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GbFluage.ResumeLayout(False)
        Me.GbFluage.PerformLayout()
        Me.GbEleFluage.ResumeLayout(False)
        Me.GbEleFluage.PerformLayout()
        Me.TpResultats.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
