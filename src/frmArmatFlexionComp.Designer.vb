<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArmatFlexionComp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArmatFlexionComp))
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RbtnBetonParabole = New System.Windows.Forms.RadioButton()
        Me.RbtnBetonBilineaire = New System.Windows.Forms.RadioButton()
        Me.txtAcierInf = New System.Windows.Forms.TextBox()
        Me.TxtAcierSup = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ChkbVerifELS = New System.Windows.Forms.CheckBox()
        Me.PlContrainte = New System.Windows.Forms.Panel()
        Me.LblSigAcierSup = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LblSigAcierInf = New System.Windows.Forms.Label()
        Me.LblSigBeton = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.RbtnAccidentel = New System.Windows.Forms.RadioButton()
        Me.RbtnDurable = New System.Windows.Forms.RadioButton()
        Me.PlAs = New System.Windows.Forms.Panel()
        Me.LblAinf = New System.Windows.Forms.Label()
        Me.LblAsup = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Cblin4 = New System.Windows.Forms.ComboBox()
        Me.TxtCinf = New System.Windows.Forms.TextBox()
        Me.Cblin3 = New System.Windows.Forms.ComboBox()
        Me.TxtCsup = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Cblin2 = New System.Windows.Forms.ComboBox()
        Me.Txth = New System.Windows.Forms.TextBox()
        Me.CbLin1 = New System.Windows.Forms.ComboBox()
        Me.Txtbw = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CbEffM2 = New System.Windows.Forms.ComboBox()
        Me.TxtMs = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CbEffM1 = New System.Windows.Forms.ComboBox()
        Me.TxtMu = New System.Windows.Forms.TextBox()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnHlpAcier = New System.Windows.Forms.Button()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CbEffN1 = New System.Windows.Forms.ComboBox()
        Me.TxtNu = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CbEffN2 = New System.Windows.Forms.ComboBox()
        Me.TxtNs = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ChkbC1C2 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ChkbPoteau = New System.Windows.Forms.CheckBox()
        Me.Txtl0 = New System.Windows.Forms.TextBox()
        Me.BtnHlpOuvrage = New System.Windows.Forms.Button()
        Me.BtnHlpCoffrage = New System.Windows.Forms.Button()
        Me.ChkbArmatSym = New System.Windows.Forms.CheckBox()
        Me.GbAcierRheologique = New System.Windows.Forms.GroupBox()
        Me.RbtnIncline = New System.Windows.Forms.RadioButton()
        Me.RbtnHorizontal = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Nud1 = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BtnHLPEfforts = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.PlContrainte.SuspendLayout()
        Me.PlAs.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbAcierRheologique.SuspendLayout()
        CType(Me.Nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(377, 463)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(259, 13)
        Me.Label18.TabIndex = 491
        Me.Label18.Text = "Coefficient d'équivalence Acier passif - Béton - n = 15"
        Me.Label18.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RbtnBetonParabole)
        Me.GroupBox2.Controls.Add(Me.RbtnBetonBilineaire)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(9, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(318, 44)
        Me.GroupBox2.TabIndex = 490
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modèle Rhéologique :"
        Me.GroupBox2.Visible = False
        '
        'RbtnBetonParabole
        '
        Me.RbtnBetonParabole.AutoSize = True
        Me.RbtnBetonParabole.Location = New System.Drawing.Point(134, 21)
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
        Me.RbtnBetonBilineaire.Location = New System.Drawing.Point(6, 21)
        Me.RbtnBetonBilineaire.Name = "RbtnBetonBilineaire"
        Me.RbtnBetonBilineaire.Size = New System.Drawing.Size(122, 17)
        Me.RbtnBetonBilineaire.TabIndex = 0
        Me.RbtnBetonBilineaire.TabStop = True
        Me.RbtnBetonBilineaire.Text = "Diagramme bilinéaire"
        Me.RbtnBetonBilineaire.UseVisualStyleBackColor = True
        '
        'txtAcierInf
        '
        Me.txtAcierInf.Location = New System.Drawing.Point(618, 425)
        Me.txtAcierInf.Name = "txtAcierInf"
        Me.txtAcierInf.Size = New System.Drawing.Size(50, 20)
        Me.txtAcierInf.TabIndex = 489
        Me.txtAcierInf.Text = "1296"
        Me.txtAcierInf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAcierInf.Visible = False
        '
        'TxtAcierSup
        '
        Me.TxtAcierSup.Location = New System.Drawing.Point(477, 425)
        Me.TxtAcierSup.Name = "TxtAcierSup"
        Me.TxtAcierSup.Size = New System.Drawing.Size(50, 20)
        Me.TxtAcierSup.TabIndex = 488
        Me.TxtAcierSup.Text = "1296"
        Me.TxtAcierSup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAcierSup.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(674, 428)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 13)
        Me.Label31.TabIndex = 487
        Me.Label31.Text = "(cm²)"
        Me.Label31.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(533, 428)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 486
        Me.Label19.Text = "(cm²) - acier inf:"
        Me.Label19.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(377, 428)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 13)
        Me.Label27.TabIndex = 485
        Me.Label27.Text = "Acier  section sup:"
        Me.Label27.Visible = False
        '
        'ChkbVerifELS
        '
        Me.ChkbVerifELS.AutoSize = True
        Me.ChkbVerifELS.Location = New System.Drawing.Point(355, 398)
        Me.ChkbVerifELS.Name = "ChkbVerifELS"
        Me.ChkbVerifELS.Size = New System.Drawing.Size(101, 17)
        Me.ChkbVerifELS.TabIndex = 484
        Me.ChkbVerifELS.Text = "Vérification ELS"
        Me.ChkbVerifELS.UseVisualStyleBackColor = True
        Me.ChkbVerifELS.Visible = False
        '
        'PlContrainte
        '
        Me.PlContrainte.Controls.Add(Me.LblSigAcierSup)
        Me.PlContrainte.Controls.Add(Me.Label28)
        Me.PlContrainte.Controls.Add(Me.Label29)
        Me.PlContrainte.Controls.Add(Me.LblSigAcierInf)
        Me.PlContrainte.Controls.Add(Me.LblSigBeton)
        Me.PlContrainte.Controls.Add(Me.Label22)
        Me.PlContrainte.Controls.Add(Me.Label23)
        Me.PlContrainte.Controls.Add(Me.Label24)
        Me.PlContrainte.Controls.Add(Me.Label25)
        Me.PlContrainte.Location = New System.Drawing.Point(325, 541)
        Me.PlContrainte.Name = "PlContrainte"
        Me.PlContrainte.Size = New System.Drawing.Size(361, 61)
        Me.PlContrainte.TabIndex = 483
        '
        'LblSigAcierSup
        '
        Me.LblSigAcierSup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSigAcierSup.Location = New System.Drawing.Point(78, 34)
        Me.LblSigAcierSup.Name = "LblSigAcierSup"
        Me.LblSigAcierSup.Size = New System.Drawing.Size(60, 20)
        Me.LblSigAcierSup.TabIndex = 273
        Me.LblSigAcierSup.Text = "36,59"
        Me.LblSigAcierSup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(144, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 272
        Me.Label28.Text = "(MPa)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 271
        Me.Label29.Text = "σ acier sup :"
        '
        'LblSigAcierInf
        '
        Me.LblSigAcierInf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSigAcierInf.Location = New System.Drawing.Point(257, 34)
        Me.LblSigAcierInf.Name = "LblSigAcierInf"
        Me.LblSigAcierInf.Size = New System.Drawing.Size(60, 20)
        Me.LblSigAcierInf.TabIndex = 270
        Me.LblSigAcierInf.Text = "36,59"
        Me.LblSigAcierInf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSigBeton
        '
        Me.LblSigBeton.BackColor = System.Drawing.Color.Transparent
        Me.LblSigBeton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSigBeton.Location = New System.Drawing.Point(78, 0)
        Me.LblSigBeton.Name = "LblSigBeton"
        Me.LblSigBeton.Size = New System.Drawing.Size(60, 20)
        Me.LblSigBeton.TabIndex = 269
        Me.LblSigBeton.Text = "36,59"
        Me.LblSigBeton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(323, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 268
        Me.Label22.Text = "(MPa)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(144, 4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 267
        Me.Label23.Text = "(MPa)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(191, 38)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.TabIndex = 266
        Me.Label24.Text = "σ acier inf :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(22, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 13)
        Me.Label25.TabIndex = 265
        Me.Label25.Text = "σ béton :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(322, 525)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 13)
        Me.Label26.TabIndex = 482
        Me.Label26.Text = "Contraintes :"
        Me.Label26.Visible = False
        '
        'RbtnAccidentel
        '
        Me.RbtnAccidentel.AutoSize = True
        Me.RbtnAccidentel.Location = New System.Drawing.Point(15, 421)
        Me.RbtnAccidentel.Name = "RbtnAccidentel"
        Me.RbtnAccidentel.Size = New System.Drawing.Size(126, 17)
        Me.RbtnAccidentel.TabIndex = 481
        Me.RbtnAccidentel.Text = "Situation accidentelle"
        Me.RbtnAccidentel.UseVisualStyleBackColor = True
        '
        'RbtnDurable
        '
        Me.RbtnDurable.AutoSize = True
        Me.RbtnDurable.Checked = True
        Me.RbtnDurable.Location = New System.Drawing.Point(15, 398)
        Me.RbtnDurable.Name = "RbtnDurable"
        Me.RbtnDurable.Size = New System.Drawing.Size(167, 17)
        Me.RbtnDurable.TabIndex = 480
        Me.RbtnDurable.TabStop = True
        Me.RbtnDurable.Text = "Situation durable ou transitoire"
        Me.RbtnDurable.UseVisualStyleBackColor = True
        '
        'PlAs
        '
        Me.PlAs.Controls.Add(Me.LblAinf)
        Me.PlAs.Controls.Add(Me.LblAsup)
        Me.PlAs.Controls.Add(Me.Label20)
        Me.PlAs.Controls.Add(Me.Label21)
        Me.PlAs.Controls.Add(Me.Label15)
        Me.PlAs.Controls.Add(Me.Label16)
        Me.PlAs.Location = New System.Drawing.Point(9, 542)
        Me.PlAs.Name = "PlAs"
        Me.PlAs.Size = New System.Drawing.Size(170, 61)
        Me.PlAs.TabIndex = 479
        '
        'LblAinf
        '
        Me.LblAinf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAinf.Location = New System.Drawing.Point(48, 33)
        Me.LblAinf.Name = "LblAinf"
        Me.LblAinf.Size = New System.Drawing.Size(60, 20)
        Me.LblAinf.TabIndex = 270
        Me.LblAinf.Text = "36,59"
        Me.LblAinf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAsup
        '
        Me.LblAsup.BackColor = System.Drawing.Color.Transparent
        Me.LblAsup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAsup.Location = New System.Drawing.Point(48, 0)
        Me.LblAsup.Name = "LblAsup"
        Me.LblAsup.Size = New System.Drawing.Size(60, 20)
        Me.LblAsup.TabIndex = 269
        Me.LblAsup.Text = "36,59"
        Me.LblAsup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(114, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 268
        Me.Label20.Text = "(cm²)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(114, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 13)
        Me.Label21.TabIndex = 267
        Me.Label21.Text = "(cm²)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 266
        Me.Label15.Text = "Ainf :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 265
        Me.Label16.Text = "Asup :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(561, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 478
        Me.PictureBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 525)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 13)
        Me.Label17.TabIndex = 477
        Me.Label17.Text = "Résultat section armature:"
        '
        'Cblin4
        '
        Me.Cblin4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin4.FormattingEnabled = True
        Me.Cblin4.Location = New System.Drawing.Point(474, 133)
        Me.Cblin4.Name = "Cblin4"
        Me.Cblin4.Size = New System.Drawing.Size(60, 21)
        Me.Cblin4.TabIndex = 454
        Me.Cblin4.Tag = "lineaire"
        Me.Cblin4.Visible = False
        '
        'TxtCinf
        '
        Me.TxtCinf.Location = New System.Drawing.Point(408, 133)
        Me.TxtCinf.Name = "TxtCinf"
        Me.TxtCinf.Size = New System.Drawing.Size(50, 20)
        Me.TxtCinf.TabIndex = 453
        Me.TxtCinf.Text = "1296"
        Me.TxtCinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtCinf, "Distance entre le Centre de Gravité des armatures hautes et le bord inférieur de " & _
        "la section droite")
        Me.TxtCinf.Visible = False
        '
        'Cblin3
        '
        Me.Cblin3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin3.FormattingEnabled = True
        Me.Cblin3.Location = New System.Drawing.Point(474, 104)
        Me.Cblin3.Name = "Cblin3"
        Me.Cblin3.Size = New System.Drawing.Size(60, 21)
        Me.Cblin3.TabIndex = 452
        Me.Cblin3.Tag = "lineaire"
        '
        'TxtCsup
        '
        Me.TxtCsup.Location = New System.Drawing.Point(408, 104)
        Me.TxtCsup.Name = "TxtCsup"
        Me.TxtCsup.Size = New System.Drawing.Size(50, 20)
        Me.TxtCsup.TabIndex = 451
        Me.TxtCsup.Text = "1296"
        Me.TxtCsup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtCsup, "Distance entre le Centre de Gravité des armatures hautes et le bord supérieur de l" & _
        "a section droite")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(372, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 476
        Me.Label13.Text = "C2 :"
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(372, 107)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 13)
        Me.Label14.TabIndex = 475
        Me.Label14.Text = "C1 :"
        '
        'Cblin2
        '
        Me.Cblin2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin2.FormattingEnabled = True
        Me.Cblin2.Location = New System.Drawing.Point(474, 64)
        Me.Cblin2.Name = "Cblin2"
        Me.Cblin2.Size = New System.Drawing.Size(60, 21)
        Me.Cblin2.TabIndex = 450
        Me.Cblin2.Tag = "lineaire"
        '
        'Txth
        '
        Me.Txth.Location = New System.Drawing.Point(408, 64)
        Me.Txth.Name = "Txth"
        Me.Txth.Size = New System.Drawing.Size(50, 20)
        Me.Txth.TabIndex = 449
        Me.Txth.Text = "1296"
        Me.Txth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbLin1
        '
        Me.CbLin1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin1.FormattingEnabled = True
        Me.CbLin1.Location = New System.Drawing.Point(474, 35)
        Me.CbLin1.Name = "CbLin1"
        Me.CbLin1.Size = New System.Drawing.Size(60, 21)
        Me.CbLin1.TabIndex = 448
        Me.CbLin1.Tag = "lineaire"
        '
        'Txtbw
        '
        Me.Txtbw.Location = New System.Drawing.Point(408, 35)
        Me.Txtbw.Name = "Txtbw"
        Me.Txtbw.Size = New System.Drawing.Size(50, 20)
        Me.Txtbw.TabIndex = 447
        Me.Txtbw.Tag = ""
        Me.Txtbw.Text = "1296"
        Me.Txtbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(379, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 474
        Me.Label10.Text = "h :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(375, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 473
        Me.Label11.Text = "bw :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(348, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 472
        Me.Label12.Text = "Coffrage:"
        '
        'CbEffM2
        '
        Me.CbEffM2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffM2.FormattingEnabled = True
        Me.CbEffM2.Location = New System.Drawing.Point(454, 350)
        Me.CbEffM2.Name = "CbEffM2"
        Me.CbEffM2.Size = New System.Drawing.Size(60, 21)
        Me.CbEffM2.TabIndex = 407
        Me.CbEffM2.Visible = False
        '
        'TxtMs
        '
        Me.TxtMs.Location = New System.Drawing.Point(388, 350)
        Me.TxtMs.Name = "TxtMs"
        Me.TxtMs.Size = New System.Drawing.Size(50, 20)
        Me.TxtMs.TabIndex = 406
        Me.TxtMs.Text = "1296"
        Me.TxtMs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtMs, "M>0 si fibre inférieure tendue, M<0 si fibre inférieure comprimée")
        Me.TxtMs.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(352, 353)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 471
        Me.Label8.Text = "Ms :"
        Me.Label8.Visible = False
        '
        'CbEffM1
        '
        Me.CbEffM1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffM1.FormattingEnabled = True
        Me.CbEffM1.Location = New System.Drawing.Point(114, 350)
        Me.CbEffM1.Name = "CbEffM1"
        Me.CbEffM1.Size = New System.Drawing.Size(60, 21)
        Me.CbEffM1.TabIndex = 403
        '
        'TxtMu
        '
        Me.TxtMu.Location = New System.Drawing.Point(48, 350)
        Me.TxtMu.Name = "TxtMu"
        Me.TxtMu.Size = New System.Drawing.Size(50, 20)
        Me.TxtMu.TabIndex = 402
        Me.TxtMu.Text = "1296"
        Me.TxtMu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtMu, "M>0 si fibre inférieure tendue, M<0 si fibre inférieure comprimée")
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(158, 482)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 462
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(12, 482)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 461
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 353)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 470
        Me.Label7.Text = "Mu :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(348, 294)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 469
        Me.Label5.Text = "Efforts ELS:"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 294)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 468
        Me.Label4.Text = "Efforts ELU:"
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(91, 126)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 467
        Me.ToolTip1.SetToolTip(Me.BtnHlpAcier, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(78, 169)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(70, 21)
        Me.CbAcier.TabIndex = 460
        Me.CbAcier.TabStop = False
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(51, 40)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(70, 21)
        Me.CbBeton.TabIndex = 459
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 466
        Me.Label3.Text = "fck :"
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(61, 4)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 465
        Me.ToolTip1.SetToolTip(Me.BtnHlpbeton, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 464
        Me.Label2.Text = "Acier armature:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 463
        Me.Label1.Text = "Béton :"
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'CbEffN1
        '
        Me.CbEffN1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffN1.FormattingEnabled = True
        Me.CbEffN1.Location = New System.Drawing.Point(114, 323)
        Me.CbEffN1.Name = "CbEffN1"
        Me.CbEffN1.Size = New System.Drawing.Size(60, 21)
        Me.CbEffN1.TabIndex = 401
        '
        'TxtNu
        '
        Me.TxtNu.Location = New System.Drawing.Point(48, 323)
        Me.TxtNu.Name = "TxtNu"
        Me.TxtNu.Size = New System.Drawing.Size(50, 20)
        Me.TxtNu.TabIndex = 400
        Me.TxtNu.Text = "1296"
        Me.TxtNu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtNu, " N>0 si compression, N<0 si traction")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 326)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 494
        Me.Label6.Text = "Nu :"
        '
        'CbEffN2
        '
        Me.CbEffN2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffN2.FormattingEnabled = True
        Me.CbEffN2.Location = New System.Drawing.Point(454, 323)
        Me.CbEffN2.Name = "CbEffN2"
        Me.CbEffN2.Size = New System.Drawing.Size(60, 21)
        Me.CbEffN2.TabIndex = 405
        Me.CbEffN2.Visible = False
        '
        'TxtNs
        '
        Me.TxtNs.Location = New System.Drawing.Point(388, 323)
        Me.TxtNs.Name = "TxtNs"
        Me.TxtNs.Size = New System.Drawing.Size(50, 20)
        Me.TxtNs.TabIndex = 404
        Me.TxtNs.Text = "1296"
        Me.TxtNs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtNs, " N>0 si compression, N<0 si traction")
        Me.TxtNs.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(352, 326)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 497
        Me.Label9.Text = "Ns :"
        Me.Label9.Visible = False
        '
        'ChkbC1C2
        '
        Me.ChkbC1C2.AutoSize = True
        Me.ChkbC1C2.Checked = True
        Me.ChkbC1C2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkbC1C2.Enabled = False
        Me.ChkbC1C2.Location = New System.Drawing.Point(386, 171)
        Me.ChkbC1C2.Name = "ChkbC1C2"
        Me.ChkbC1C2.Size = New System.Drawing.Size(135, 17)
        Me.ChkbC1C2.TabIndex = 498
        Me.ChkbC1C2.Text = "Cdg C1 et C2 identique"
        Me.ToolTip1.SetToolTip(Me.ChkbC1C2, "Centre de gravité des armatures identiques par rapport aux bords supérieur et infé" & _
        "rieur")
        Me.ChkbC1C2.UseVisualStyleBackColor = True
        '
        'ChkbPoteau
        '
        Me.ChkbPoteau.AutoSize = True
        Me.ChkbPoteau.Checked = True
        Me.ChkbPoteau.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkbPoteau.Location = New System.Drawing.Point(386, 242)
        Me.ChkbPoteau.Name = "ChkbPoteau"
        Me.ChkbPoteau.Size = New System.Drawing.Size(100, 17)
        Me.ChkbPoteau.TabIndex = 502
        Me.ChkbPoteau.Text = "Poteau  - l0 (m):"
        Me.ToolTip1.SetToolTip(Me.ChkbPoteau, "A cocher si la section calculée fait partie d'un poteau")
        Me.ChkbPoteau.UseVisualStyleBackColor = True
        '
        'Txtl0
        '
        Me.Txtl0.Location = New System.Drawing.Point(492, 240)
        Me.Txtl0.Name = "Txtl0"
        Me.Txtl0.Size = New System.Drawing.Size(50, 20)
        Me.Txtl0.TabIndex = 503
        Me.Txtl0.Text = "1296"
        Me.Txtl0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txtl0, "Longueur efficace du poteau ou longueur de flambement")
        '
        'BtnHlpOuvrage
        '
        Me.BtnHlpOuvrage.AutoSize = True
        Me.BtnHlpOuvrage.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpOuvrage.FlatAppearance.BorderSize = 0
        Me.BtnHlpOuvrage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpOuvrage.Image = CType(resources.GetObject("BtnHlpOuvrage.Image"), System.Drawing.Image)
        Me.BtnHlpOuvrage.Location = New System.Drawing.Point(408, 209)
        Me.BtnHlpOuvrage.Name = "BtnHlpOuvrage"
        Me.BtnHlpOuvrage.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpOuvrage.TabIndex = 507
        Me.ToolTip1.SetToolTip(Me.BtnHlpOuvrage, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpOuvrage.UseVisualStyleBackColor = True
        '
        'BtnHlpCoffrage
        '
        Me.BtnHlpCoffrage.AutoSize = True
        Me.BtnHlpCoffrage.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpCoffrage.FlatAppearance.BorderSize = 0
        Me.BtnHlpCoffrage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpCoffrage.Image = CType(resources.GetObject("BtnHlpCoffrage.Image"), System.Drawing.Image)
        Me.BtnHlpCoffrage.Location = New System.Drawing.Point(403, 4)
        Me.BtnHlpCoffrage.Name = "BtnHlpCoffrage"
        Me.BtnHlpCoffrage.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpCoffrage.TabIndex = 509
        Me.ToolTip1.SetToolTip(Me.BtnHlpCoffrage, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHlpCoffrage.UseVisualStyleBackColor = True
        '
        'ChkbArmatSym
        '
        Me.ChkbArmatSym.AutoSize = True
        Me.ChkbArmatSym.Checked = True
        Me.ChkbArmatSym.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkbArmatSym.Location = New System.Drawing.Point(15, 254)
        Me.ChkbArmatSym.Name = "ChkbArmatSym"
        Me.ChkbArmatSym.Size = New System.Drawing.Size(131, 17)
        Me.ChkbArmatSym.TabIndex = 499
        Me.ChkbArmatSym.Text = "Armatures symétriques"
        Me.ChkbArmatSym.UseVisualStyleBackColor = True
        '
        'GbAcierRheologique
        '
        Me.GbAcierRheologique.Controls.Add(Me.RbtnIncline)
        Me.GbAcierRheologique.Controls.Add(Me.RbtnHorizontal)
        Me.GbAcierRheologique.Location = New System.Drawing.Point(9, 204)
        Me.GbAcierRheologique.Name = "GbAcierRheologique"
        Me.GbAcierRheologique.Size = New System.Drawing.Size(318, 44)
        Me.GbAcierRheologique.TabIndex = 500
        Me.GbAcierRheologique.TabStop = False
        Me.GbAcierRheologique.Text = "Modèle Rhéologique :"
        '
        'RbtnIncline
        '
        Me.RbtnIncline.AutoSize = True
        Me.RbtnIncline.Location = New System.Drawing.Point(134, 21)
        Me.RbtnIncline.Name = "RbtnIncline"
        Me.RbtnIncline.Size = New System.Drawing.Size(84, 17)
        Me.RbtnIncline.TabIndex = 1
        Me.RbtnIncline.Text = "Palier incliné"
        Me.RbtnIncline.UseVisualStyleBackColor = True
        '
        'RbtnHorizontal
        '
        Me.RbtnHorizontal.AutoSize = True
        Me.RbtnHorizontal.Checked = True
        Me.RbtnHorizontal.Location = New System.Drawing.Point(6, 21)
        Me.RbtnHorizontal.Name = "RbtnHorizontal"
        Me.RbtnHorizontal.Size = New System.Drawing.Size(99, 17)
        Me.RbtnHorizontal.TabIndex = 0
        Me.RbtnHorizontal.TabStop = True
        Me.RbtnHorizontal.Text = "Palier horizontal"
        Me.RbtnHorizontal.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(348, 214)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 13)
        Me.Label30.TabIndex = 501
        Me.Label30.Text = "Ouvrage:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 450)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(143, 13)
        Me.Label32.TabIndex = 504
        Me.Label32.Text = "Taux de précision du calcul :"
        '
        'Nud1
        '
        Me.Nud1.DecimalPlaces = 1
        Me.Nud1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Nud1.Location = New System.Drawing.Point(158, 448)
        Me.Nud1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nud1.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Nud1.Name = "Nud1"
        Me.Nud1.Size = New System.Drawing.Size(48, 20)
        Me.Nud1.TabIndex = 505
        Me.Nud1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(212, 450)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(21, 13)
        Me.Label33.TabIndex = 506
        Me.Label33.Text = "(%)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 172)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 13)
        Me.Label34.TabIndex = 508
        Me.Label34.Text = "Choix Acier :"
        '
        'BtnHLPEfforts
        '
        Me.BtnHLPEfforts.AutoSize = True
        Me.BtnHLPEfforts.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHLPEfforts.FlatAppearance.BorderSize = 0
        Me.BtnHLPEfforts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHLPEfforts.Image = CType(resources.GetObject("BtnHLPEfforts.Image"), System.Drawing.Image)
        Me.BtnHLPEfforts.Location = New System.Drawing.Point(91, 289)
        Me.BtnHLPEfforts.Name = "BtnHLPEfforts"
        Me.BtnHLPEfforts.Size = New System.Drawing.Size(23, 23)
        Me.BtnHLPEfforts.TabIndex = 510
        Me.ToolTip1.SetToolTip(Me.BtnHLPEfforts, "Cliquez sur le bouton pour afficher l'Aide")
        Me.BtnHLPEfforts.UseVisualStyleBackColor = True
        '
        'frmArmatFlexionComp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 633)
        Me.Controls.Add(Me.BtnHLPEfforts)
        Me.Controls.Add(Me.BtnHlpCoffrage)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.BtnHlpOuvrage)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Nud1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Txtl0)
        Me.Controls.Add(Me.ChkbPoteau)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.GbAcierRheologique)
        Me.Controls.Add(Me.ChkbArmatSym)
        Me.Controls.Add(Me.ChkbC1C2)
        Me.Controls.Add(Me.CbEffN2)
        Me.Controls.Add(Me.TxtNs)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CbEffN1)
        Me.Controls.Add(Me.TxtNu)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtAcierInf)
        Me.Controls.Add(Me.TxtAcierSup)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.ChkbVerifELS)
        Me.Controls.Add(Me.PlContrainte)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.RbtnAccidentel)
        Me.Controls.Add(Me.RbtnDurable)
        Me.Controls.Add(Me.PlAs)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Cblin4)
        Me.Controls.Add(Me.TxtCinf)
        Me.Controls.Add(Me.Cblin3)
        Me.Controls.Add(Me.TxtCsup)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Cblin2)
        Me.Controls.Add(Me.Txth)
        Me.Controls.Add(Me.CbLin1)
        Me.Controls.Add(Me.Txtbw)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CbEffM2)
        Me.Controls.Add(Me.TxtMs)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CbEffM1)
        Me.Controls.Add(Me.TxtMu)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnHlpAcier)
        Me.Controls.Add(Me.CbAcier)
        Me.Controls.Add(Me.CbBeton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnHlpbeton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmArmatFlexionComp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dimensionnement et vérification d'armatures sous flexion composée - Section r" & _
    "ectangulaire"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PlContrainte.ResumeLayout(False)
        Me.PlContrainte.PerformLayout()
        Me.PlAs.ResumeLayout(False)
        Me.PlAs.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbAcierRheologique.ResumeLayout(False)
        Me.GbAcierRheologique.PerformLayout()
        CType(Me.Nud1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnBetonParabole As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnBetonBilineaire As System.Windows.Forms.RadioButton
    Friend WithEvents txtAcierInf As System.Windows.Forms.TextBox
    Friend WithEvents TxtAcierSup As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ChkbVerifELS As System.Windows.Forms.CheckBox
    Friend WithEvents PlContrainte As System.Windows.Forms.Panel
    Friend WithEvents LblSigAcierSup As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LblSigAcierInf As System.Windows.Forms.Label
    Friend WithEvents LblSigBeton As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents RbtnAccidentel As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnDurable As System.Windows.Forms.RadioButton
    Friend WithEvents PlAs As System.Windows.Forms.Panel
    Friend WithEvents LblAinf As System.Windows.Forms.Label
    Friend WithEvents LblAsup As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Cblin4 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCinf As System.Windows.Forms.TextBox
    Friend WithEvents Cblin3 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCsup As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Cblin2 As System.Windows.Forms.ComboBox
    Friend WithEvents Txth As System.Windows.Forms.TextBox
    Friend WithEvents CbLin1 As System.Windows.Forms.ComboBox
    Friend WithEvents Txtbw As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CbEffM2 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtMs As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CbEffM1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtMu As System.Windows.Forms.TextBox
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpAcier As System.Windows.Forms.Button
    Friend WithEvents CbAcier As System.Windows.Forms.ComboBox
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ChkbC1C2 As System.Windows.Forms.CheckBox
    Friend WithEvents CbEffN2 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNs As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CbEffN1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNu As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ChkbArmatSym As System.Windows.Forms.CheckBox
    Friend WithEvents GbAcierRheologique As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnIncline As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents Txtl0 As System.Windows.Forms.TextBox
    Friend WithEvents ChkbPoteau As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Nud1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpOuvrage As System.Windows.Forms.Button
    Friend WithEvents BtnHlpCoffrage As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents BtnHLPEfforts As System.Windows.Forms.Button
End Class
