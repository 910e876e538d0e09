<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArmatLongitud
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArmatLongitud))
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtCinf = New System.Windows.Forms.TextBox()
        Me.TxtCsup = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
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
        Me.Cblin3 = New System.Windows.Forms.ComboBox()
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
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PlContrainte.SuspendLayout()
        Me.PlAs.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'TxtCinf
        '
        Me.TxtCinf.Location = New System.Drawing.Point(411, 141)
        Me.TxtCinf.Name = "TxtCinf"
        Me.TxtCinf.Size = New System.Drawing.Size(50, 20)
        Me.TxtCinf.TabIndex = 16
        Me.TxtCinf.Text = "1296"
        Me.TxtCinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtCinf, "Distance entre le bord et le cdg des aciers")
        '
        'TxtCsup
        '
        Me.TxtCsup.Location = New System.Drawing.Point(411, 112)
        Me.TxtCsup.Name = "TxtCsup"
        Me.TxtCsup.Size = New System.Drawing.Size(50, 20)
        Me.TxtCsup.TabIndex = 14
        Me.TxtCsup.Text = "1296"
        Me.TxtCsup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtCsup, "Distance entre le bord et le cdg des aciers")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.txtAcierInf)
        Me.Panel1.Controls.Add(Me.TxtAcierSup)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.ChkbVerifELS)
        Me.Panel1.Controls.Add(Me.PlContrainte)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.RbtnAccidentel)
        Me.Panel1.Controls.Add(Me.RbtnDurable)
        Me.Panel1.Controls.Add(Me.PlAs)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Cblin4)
        Me.Panel1.Controls.Add(Me.TxtCinf)
        Me.Panel1.Controls.Add(Me.Cblin3)
        Me.Panel1.Controls.Add(Me.TxtCsup)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Cblin2)
        Me.Panel1.Controls.Add(Me.Txth)
        Me.Panel1.Controls.Add(Me.CbLin1)
        Me.Panel1.Controls.Add(Me.Txtbw)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.CbEffM2)
        Me.Panel1.Controls.Add(Me.TxtMs)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.CbEffM1)
        Me.Panel1.Controls.Add(Me.TxtMu)
        Me.Panel1.Controls.Add(Me.BtnEdit)
        Me.Panel1.Controls.Add(Me.BtnCalcul)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.BtnHlpAcier)
        Me.Panel1.Controls.Add(Me.CbAcier)
        Me.Panel1.Controls.Add(Me.CbBeton)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.BtnHlpbeton)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(713, 550)
        Me.Panel1.TabIndex = 268
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(391, 196)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(259, 13)
        Me.Label18.TabIndex = 446
        Me.Label18.Text = "Coefficient d'équivalence Acier passif - Béton - n = 15"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RbtnBetonParabole)
        Me.GroupBox2.Controls.Add(Me.RbtnBetonBilineaire)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(12, 84)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(318, 44)
        Me.GroupBox2.TabIndex = 441
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modèle Rhéologique :"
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
        Me.txtAcierInf.Location = New System.Drawing.Point(605, 353)
        Me.txtAcierInf.Name = "txtAcierInf"
        Me.txtAcierInf.Size = New System.Drawing.Size(50, 20)
        Me.txtAcierInf.TabIndex = 322
        Me.txtAcierInf.Text = "1296"
        Me.txtAcierInf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAcierSup
        '
        Me.TxtAcierSup.Location = New System.Drawing.Point(464, 353)
        Me.TxtAcierSup.Name = "TxtAcierSup"
        Me.TxtAcierSup.Size = New System.Drawing.Size(50, 20)
        Me.TxtAcierSup.TabIndex = 321
        Me.TxtAcierSup.Text = "1296"
        Me.TxtAcierSup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(661, 356)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 13)
        Me.Label31.TabIndex = 320
        Me.Label31.Text = "(cm²)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(520, 356)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 318
        Me.Label19.Text = "(cm²) - acier inf:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(364, 356)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 13)
        Me.Label27.TabIndex = 317
        Me.Label27.Text = "Acier  section sup:"
        '
        'ChkbVerifELS
        '
        Me.ChkbVerifELS.AutoSize = True
        Me.ChkbVerifELS.Location = New System.Drawing.Point(342, 326)
        Me.ChkbVerifELS.Name = "ChkbVerifELS"
        Me.ChkbVerifELS.Size = New System.Drawing.Size(101, 17)
        Me.ChkbVerifELS.TabIndex = 314
        Me.ChkbVerifELS.Text = "Vérification ELS"
        Me.ChkbVerifELS.UseVisualStyleBackColor = True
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
        Me.PlContrainte.Location = New System.Drawing.Point(326, 469)
        Me.PlContrainte.Name = "PlContrainte"
        Me.PlContrainte.Size = New System.Drawing.Size(361, 61)
        Me.PlContrainte.TabIndex = 312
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
        Me.Label26.Location = New System.Drawing.Point(323, 453)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 13)
        Me.Label26.TabIndex = 311
        Me.Label26.Text = "Contraintes :"
        '
        'RbtnAccidentel
        '
        Me.RbtnAccidentel.AutoSize = True
        Me.RbtnAccidentel.Location = New System.Drawing.Point(16, 364)
        Me.RbtnAccidentel.Name = "RbtnAccidentel"
        Me.RbtnAccidentel.Size = New System.Drawing.Size(126, 17)
        Me.RbtnAccidentel.TabIndex = 310
        Me.RbtnAccidentel.Text = "Situation accidentelle"
        Me.RbtnAccidentel.UseVisualStyleBackColor = True
        '
        'RbtnDurable
        '
        Me.RbtnDurable.AutoSize = True
        Me.RbtnDurable.Checked = True
        Me.RbtnDurable.Location = New System.Drawing.Point(16, 326)
        Me.RbtnDurable.Name = "RbtnDurable"
        Me.RbtnDurable.Size = New System.Drawing.Size(167, 17)
        Me.RbtnDurable.TabIndex = 309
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
        Me.PlAs.Location = New System.Drawing.Point(10, 470)
        Me.PlAs.Name = "PlAs"
        Me.PlAs.Size = New System.Drawing.Size(170, 61)
        Me.PlAs.TabIndex = 308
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
        Me.PictureBox1.Location = New System.Drawing.Point(564, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 306
        Me.PictureBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 453)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 13)
        Me.Label17.TabIndex = 305
        Me.Label17.Text = "Résultat section armature:"
        '
        'Cblin4
        '
        Me.Cblin4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin4.FormattingEnabled = True
        Me.Cblin4.Location = New System.Drawing.Point(477, 141)
        Me.Cblin4.Name = "Cblin4"
        Me.Cblin4.Size = New System.Drawing.Size(60, 21)
        Me.Cblin4.TabIndex = 17
        Me.Cblin4.Tag = "lineaire"
        '
        'Cblin3
        '
        Me.Cblin3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin3.FormattingEnabled = True
        Me.Cblin3.Location = New System.Drawing.Point(477, 112)
        Me.Cblin3.Name = "Cblin3"
        Me.Cblin3.Size = New System.Drawing.Size(60, 21)
        Me.Cblin3.TabIndex = 15
        Me.Cblin3.Tag = "lineaire"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(375, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 299
        Me.Label13.Text = "C2 :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(375, 115)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 13)
        Me.Label14.TabIndex = 298
        Me.Label14.Text = "C1 :"
        '
        'Cblin2
        '
        Me.Cblin2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cblin2.FormattingEnabled = True
        Me.Cblin2.Location = New System.Drawing.Point(477, 72)
        Me.Cblin2.Name = "Cblin2"
        Me.Cblin2.Size = New System.Drawing.Size(60, 21)
        Me.Cblin2.TabIndex = 13
        Me.Cblin2.Tag = "lineaire"
        '
        'Txth
        '
        Me.Txth.Location = New System.Drawing.Point(411, 72)
        Me.Txth.Name = "Txth"
        Me.Txth.Size = New System.Drawing.Size(50, 20)
        Me.Txth.TabIndex = 12
        Me.Txth.Text = "1296"
        Me.Txth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CbLin1
        '
        Me.CbLin1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbLin1.FormattingEnabled = True
        Me.CbLin1.Location = New System.Drawing.Point(477, 43)
        Me.CbLin1.Name = "CbLin1"
        Me.CbLin1.Size = New System.Drawing.Size(60, 21)
        Me.CbLin1.TabIndex = 11
        Me.CbLin1.Tag = "lineaire"
        '
        'Txtbw
        '
        Me.Txtbw.Location = New System.Drawing.Point(411, 43)
        Me.Txtbw.Name = "Txtbw"
        Me.Txtbw.Size = New System.Drawing.Size(50, 20)
        Me.Txtbw.TabIndex = 10
        Me.Txtbw.Tag = ""
        Me.Txtbw.Text = "1296"
        Me.Txtbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(382, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 293
        Me.Label10.Text = "h :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(378, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 292
        Me.Label11.Text = "bw :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(351, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 291
        Me.Label12.Text = "Coffrage:"
        '
        'CbEffM2
        '
        Me.CbEffM2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffM2.FormattingEnabled = True
        Me.CbEffM2.Location = New System.Drawing.Point(441, 278)
        Me.CbEffM2.Name = "CbEffM2"
        Me.CbEffM2.Size = New System.Drawing.Size(60, 21)
        Me.CbEffM2.TabIndex = 25
        '
        'TxtMs
        '
        Me.TxtMs.Location = New System.Drawing.Point(375, 278)
        Me.TxtMs.Name = "TxtMs"
        Me.TxtMs.Size = New System.Drawing.Size(50, 20)
        Me.TxtMs.TabIndex = 24
        Me.TxtMs.Text = "1296"
        Me.TxtMs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtMs, "M>0 si fibre inférieure tendue, M<0 si fibre inférieure comprimée")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(339, 281)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 286
        Me.Label8.Text = "Ms :"
        '
        'CbEffM1
        '
        Me.CbEffM1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbEffM1.FormattingEnabled = True
        Me.CbEffM1.Location = New System.Drawing.Point(115, 278)
        Me.CbEffM1.Name = "CbEffM1"
        Me.CbEffM1.Size = New System.Drawing.Size(60, 21)
        Me.CbEffM1.TabIndex = 21
        '
        'TxtMu
        '
        Me.TxtMu.Location = New System.Drawing.Point(49, 278)
        Me.TxtMu.Name = "TxtMu"
        Me.TxtMu.Size = New System.Drawing.Size(50, 20)
        Me.TxtMu.TabIndex = 20
        Me.TxtMu.Text = "1296"
        Me.TxtMu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtMu, "M>0 si fibre inférieure tendue, M<0 si fibre inférieure comprimée")
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(159, 410)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 29
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(13, 410)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 28
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 281)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 278
        Me.Label7.Text = "Mu :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(338, 236)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 276
        Me.Label5.Text = "Efforts ELS:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 275
        Me.Label4.Text = "Efforts ELU:"
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(135, 172)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 274
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(59, 174)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(70, 21)
        Me.CbAcier.TabIndex = 27
        Me.CbAcier.TabStop = False
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(54, 48)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(70, 21)
        Me.CbBeton.TabIndex = 26
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 271
        Me.Label3.Text = "fck :"
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(130, 48)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 270
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 269
        Me.Label2.Text = "Acier armature:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 268
        Me.Label1.Text = "Béton :"
        '
        'frmArmatLongitud
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 551)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmArmatLongitud"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul et vérification d'armatures longitudinales sous flexion simple - Sectio" & _
    "n rectangulaire"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PlContrainte.ResumeLayout(False)
        Me.PlContrainte.PerformLayout()
        Me.PlAs.ResumeLayout(False)
        Me.PlAs.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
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
    Friend WithEvents RbtnAccidentel As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnDurable As System.Windows.Forms.RadioButton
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
    Friend WithEvents txtAcierInf As System.Windows.Forms.TextBox
    Friend WithEvents TxtAcierSup As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ChkbVerifELS As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnBetonParabole As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnBetonBilineaire As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
