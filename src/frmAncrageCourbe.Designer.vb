<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAncrageCourbe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAncrageCourbe))
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txta = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtC1 = New System.Windows.Forms.TextBox()
        Me.Pb1 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblLongueurAncrage = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNbBarres = New System.Windows.Forms.TextBox()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.RbtnTS = New System.Windows.Forms.RadioButton()
        Me.rbtnHA = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtDM = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtLA = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtCompTransversal = New System.Windows.Forms.TextBox()
        Me.RbtnAdherMauvais = New System.Windows.Forms.RadioButton()
        Me.RbtnAdherBonne = New System.Windows.Forms.RadioButton()
        Me.RbtnAccidentel = New System.Windows.Forms.RadioButton()
        Me.rbtnDurable = New System.Windows.Forms.RadioButton()
        Me.RbtnCompression = New System.Windows.Forms.RadioButton()
        Me.RbtnTraction = New System.Windows.Forms.RadioButton()
        Me.RbtnAncrageTS2 = New System.Windows.Forms.RadioButton()
        Me.RbtnAncrageTS1 = New System.Windows.Forms.RadioButton()
        Me.RbtnAncrageTS3 = New System.Windows.Forms.RadioButton()
        Me.TxtAngle = New System.Windows.Forms.TextBox()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GbAdherence = New System.Windows.Forms.GroupBox()
        Me.GbEfforts = New System.Windows.Forms.GroupBox()
        Me.GbSituationProjet = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtFed = New System.Windows.Forms.TextBox()
        Me.GbModedancrage = New System.Windows.Forms.GroupBox()
        Me.PbTS = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbAdherence.SuspendLayout()
        Me.GbEfforts.SuspendLayout()
        Me.GbSituationProjet.SuspendLayout()
        Me.GbModedancrage.SuspendLayout()
        CType(Me.PbTS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(175, 185)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 465
        Me.Label13.Text = "(mm)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(36, 185)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 13)
        Me.Label14.TabIndex = 464
        Me.Label14.Text = "Espacement a :"
        '
        'Txta
        '
        Me.Txta.Location = New System.Drawing.Point(123, 182)
        Me.Txta.Name = "Txta"
        Me.Txta.Size = New System.Drawing.Size(46, 20)
        Me.Txta.TabIndex = 463
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(175, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 459
        Me.Label9.Text = "(mm)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 458
        Me.Label8.Text = "Enrobage latéral C1 :"
        '
        'TxtC1
        '
        Me.TxtC1.Location = New System.Drawing.Point(123, 141)
        Me.TxtC1.Name = "TxtC1"
        Me.TxtC1.Size = New System.Drawing.Size(46, 20)
        Me.TxtC1.TabIndex = 457
        '
        'Pb1
        '
        Me.Pb1.Image = Global.Calculette_beton_arme.My.Resources.Resources.Ancrage_courbe_coupe
        Me.Pb1.Location = New System.Drawing.Point(241, 128)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(100, 94)
        Me.Pb1.TabIndex = 456
        Me.Pb1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 503)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 452
        Me.Label18.Text = "Résultats :"
        '
        'LblLongueurAncrage
        '
        Me.LblLongueurAncrage.AutoSize = True
        Me.LblLongueurAncrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLongueurAncrage.Location = New System.Drawing.Point(55, 533)
        Me.LblLongueurAncrage.Name = "LblLongueurAncrage"
        Me.LblLongueurAncrage.Size = New System.Drawing.Size(48, 20)
        Me.LblLongueurAncrage.TabIndex = 451
        Me.LblLongueurAncrage.Text = "Lb  = "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(544, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 13)
        Me.Label11.TabIndex = 447
        Me.Label11.Text = "Nombre de barres :"
        '
        'txtNbBarres
        '
        Me.txtNbBarres.Location = New System.Drawing.Point(647, 64)
        Me.txtNbBarres.Name = "txtNbBarres"
        Me.txtNbBarres.Size = New System.Drawing.Size(46, 20)
        Me.txtNbBarres.TabIndex = 446
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(390, 63)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(127, 21)
        Me.CbAcier.TabIndex = 445
        Me.CbAcier.TabStop = False
        '
        'RbtnTS
        '
        Me.RbtnTS.AutoSize = True
        Me.RbtnTS.Location = New System.Drawing.Point(180, 64)
        Me.RbtnTS.Name = "RbtnTS"
        Me.RbtnTS.Size = New System.Drawing.Size(78, 17)
        Me.RbtnTS.TabIndex = 444
        Me.RbtnTS.Text = "TS ADETS"
        Me.RbtnTS.UseVisualStyleBackColor = True
        '
        'rbtnHA
        '
        Me.rbtnHA.AutoSize = True
        Me.rbtnHA.Checked = True
        Me.rbtnHA.Location = New System.Drawing.Point(85, 64)
        Me.rbtnHA.Name = "rbtnHA"
        Me.rbtnHA.Size = New System.Drawing.Size(73, 17)
        Me.rbtnHA.TabIndex = 443
        Me.rbtnHA.TabStop = True
        Me.rbtnHA.Text = "Barres HA"
        Me.rbtnHA.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(329, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 442
        Me.Label4.Text = "Diamètre :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 441
        Me.Label2.Text = "Armature :"
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(361, 17)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 440
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(200, 19)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(127, 21)
        Me.CbBeton.TabIndex = 437
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(81, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 439
        Me.Label3.Text = "Classe de résistance :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 438
        Me.Label1.Text = "Béton :"
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(777, 424)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 436
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(630, 424)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 435
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(615, 291)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 474
        Me.Label17.Text = "(mm)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(447, 291)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 13)
        Me.Label19.TabIndex = 473
        Me.Label19.Text = "Diamètre du mandrin :"
        '
        'TxtDM
        '
        Me.TxtDM.Location = New System.Drawing.Point(563, 288)
        Me.TxtDM.Name = "TxtDM"
        Me.TxtDM.Size = New System.Drawing.Size(46, 20)
        Me.TxtDM.TabIndex = 472
        Me.ToolTip1.SetToolTip(Me.TxtDM, "Diamètre du mandrin")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Calculette_beton_arme.My.Resources.Resources.Ancrage_courbe_longueurs
        Me.PictureBox1.Location = New System.Drawing.Point(434, 105)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(247, 128)
        Me.PictureBox1.TabIndex = 475
        Me.PictureBox1.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(615, 326)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 479
        Me.Label20.Text = "(mm)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(489, 326)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 478
        Me.Label21.Text = "Longueur A :"
        '
        'TxtLA
        '
        Me.TxtLA.Location = New System.Drawing.Point(563, 323)
        Me.TxtLA.Name = "TxtLA"
        Me.TxtLA.Size = New System.Drawing.Size(46, 20)
        Me.TxtLA.TabIndex = 477
        Me.ToolTip1.SetToolTip(Me.TxtLA, "Longueur développée droite depuis le point d'ancrage")
        '
        'TxtCompTransversal
        '
        Me.TxtCompTransversal.Location = New System.Drawing.Point(160, 246)
        Me.TxtCompTransversal.Name = "TxtCompTransversal"
        Me.TxtCompTransversal.Size = New System.Drawing.Size(46, 20)
        Me.TxtCompTransversal.TabIndex = 480
        Me.TxtCompTransversal.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TxtCompTransversal, "Valeur égale à 0 si aucune compression transversale")
        '
        'RbtnAdherMauvais
        '
        Me.RbtnAdherMauvais.AutoSize = True
        Me.RbtnAdherMauvais.Location = New System.Drawing.Point(118, 19)
        Me.RbtnAdherMauvais.Name = "RbtnAdherMauvais"
        Me.RbtnAdherMauvais.Size = New System.Drawing.Size(76, 17)
        Me.RbtnAdherMauvais.TabIndex = 12
        Me.RbtnAdherMauvais.Text = "Mauvaises"
        Me.ToolTip1.SetToolTip(Me.RbtnAdherMauvais, "condition d'adhérence mauvaise")
        Me.RbtnAdherMauvais.UseVisualStyleBackColor = True
        '
        'RbtnAdherBonne
        '
        Me.RbtnAdherBonne.AutoSize = True
        Me.RbtnAdherBonne.Checked = True
        Me.RbtnAdherBonne.Location = New System.Drawing.Point(36, 19)
        Me.RbtnAdherBonne.Name = "RbtnAdherBonne"
        Me.RbtnAdherBonne.Size = New System.Drawing.Size(61, 17)
        Me.RbtnAdherBonne.TabIndex = 11
        Me.RbtnAdherBonne.TabStop = True
        Me.RbtnAdherBonne.Text = "Bonnes"
        Me.ToolTip1.SetToolTip(Me.RbtnAdherBonne, "Adhérence bonne")
        Me.RbtnAdherBonne.UseVisualStyleBackColor = True
        '
        'RbtnAccidentel
        '
        Me.RbtnAccidentel.AutoSize = True
        Me.RbtnAccidentel.Enabled = False
        Me.RbtnAccidentel.Location = New System.Drawing.Point(168, 25)
        Me.RbtnAccidentel.Name = "RbtnAccidentel"
        Me.RbtnAccidentel.Size = New System.Drawing.Size(83, 17)
        Me.RbtnAccidentel.TabIndex = 435
        Me.RbtnAccidentel.Text = "Accidentelle"
        Me.ToolTip1.SetToolTip(Me.RbtnAccidentel, "Situation accidentelle")
        Me.RbtnAccidentel.UseVisualStyleBackColor = True
        '
        'rbtnDurable
        '
        Me.rbtnDurable.AutoSize = True
        Me.rbtnDurable.Checked = True
        Me.rbtnDurable.Location = New System.Drawing.Point(42, 25)
        Me.rbtnDurable.Name = "rbtnDurable"
        Me.rbtnDurable.Size = New System.Drawing.Size(62, 17)
        Me.rbtnDurable.TabIndex = 434
        Me.rbtnDurable.TabStop = True
        Me.rbtnDurable.Text = "Durable"
        Me.ToolTip1.SetToolTip(Me.rbtnDurable, "Situation durable ou transitoire")
        Me.rbtnDurable.UseVisualStyleBackColor = True
        '
        'RbtnCompression
        '
        Me.RbtnCompression.AutoSize = True
        Me.RbtnCompression.Enabled = False
        Me.RbtnCompression.Location = New System.Drawing.Point(174, 19)
        Me.RbtnCompression.Name = "RbtnCompression"
        Me.RbtnCompression.Size = New System.Drawing.Size(127, 17)
        Me.RbtnCompression.TabIndex = 14
        Me.RbtnCompression.Text = "Effort de compression"
        Me.ToolTip1.SetToolTip(Me.RbtnCompression, "Effort de compression")
        Me.RbtnCompression.UseVisualStyleBackColor = True
        '
        'RbtnTraction
        '
        Me.RbtnTraction.AutoSize = True
        Me.RbtnTraction.Checked = True
        Me.RbtnTraction.Location = New System.Drawing.Point(48, 19)
        Me.RbtnTraction.Name = "RbtnTraction"
        Me.RbtnTraction.Size = New System.Drawing.Size(103, 17)
        Me.RbtnTraction.TabIndex = 13
        Me.RbtnTraction.TabStop = True
        Me.RbtnTraction.Text = "Effort de traction"
        Me.ToolTip1.SetToolTip(Me.RbtnTraction, "Effort de traction")
        Me.RbtnTraction.UseVisualStyleBackColor = True
        '
        'RbtnAncrageTS2
        '
        Me.RbtnAncrageTS2.AutoSize = True
        Me.RbtnAncrageTS2.Location = New System.Drawing.Point(16, 54)
        Me.RbtnAncrageTS2.Name = "RbtnAncrageTS2"
        Me.RbtnAncrageTS2.Size = New System.Drawing.Size(142, 17)
        Me.RbtnAncrageTS2.TabIndex = 5
        Me.RbtnAncrageTS2.Text = "Modèle de type 2 - d>3Ø"
        Me.ToolTip1.SetToolTip(Me.RbtnAncrageTS2, "Cliquez pour définir le mode d'ancrage")
        Me.RbtnAncrageTS2.UseVisualStyleBackColor = True
        '
        'RbtnAncrageTS1
        '
        Me.RbtnAncrageTS1.AutoSize = True
        Me.RbtnAncrageTS1.Checked = True
        Me.RbtnAncrageTS1.Location = New System.Drawing.Point(16, 28)
        Me.RbtnAncrageTS1.Name = "RbtnAncrageTS1"
        Me.RbtnAncrageTS1.Size = New System.Drawing.Size(107, 17)
        Me.RbtnAncrageTS1.TabIndex = 4
        Me.RbtnAncrageTS1.TabStop = True
        Me.RbtnAncrageTS1.Text = "Modèle de type 1"
        Me.ToolTip1.SetToolTip(Me.RbtnAncrageTS1, "Cliquez pour définir le mode d'ancrage")
        Me.RbtnAncrageTS1.UseVisualStyleBackColor = True
        '
        'RbtnAncrageTS3
        '
        Me.RbtnAncrageTS3.AutoSize = True
        Me.RbtnAncrageTS3.Location = New System.Drawing.Point(16, 86)
        Me.RbtnAncrageTS3.Name = "RbtnAncrageTS3"
        Me.RbtnAncrageTS3.Size = New System.Drawing.Size(142, 17)
        Me.RbtnAncrageTS3.TabIndex = 436
        Me.RbtnAncrageTS3.Text = "Modèle de type 3 - d<3Ø"
        Me.ToolTip1.SetToolTip(Me.RbtnAncrageTS3, "Cliquez pour définir le mode d'ancrage")
        Me.RbtnAncrageTS3.UseVisualStyleBackColor = True
        '
        'TxtAngle
        '
        Me.TxtAngle.Location = New System.Drawing.Point(563, 249)
        Me.TxtAngle.Name = "TxtAngle"
        Me.TxtAngle.Size = New System.Drawing.Size(46, 20)
        Me.TxtAngle.TabIndex = 486
        Me.TxtAngle.Text = "135"
        Me.ToolTip1.SetToolTip(Me.TxtAngle, "Angle de pliage de l'armature")
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(212, 249)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 482
        Me.Label22.Text = "(MPa )"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 249)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(133, 13)
        Me.Label23.TabIndex = 481
        Me.Label23.Text = "Compression transversale :"
        '
        'GbAdherence
        '
        Me.GbAdherence.Controls.Add(Me.RbtnAdherMauvais)
        Me.GbAdherence.Controls.Add(Me.RbtnAdherBonne)
        Me.GbAdherence.Location = New System.Drawing.Point(25, 288)
        Me.GbAdherence.Name = "GbAdherence"
        Me.GbAdherence.Size = New System.Drawing.Size(200, 45)
        Me.GbAdherence.TabIndex = 484
        Me.GbAdherence.TabStop = False
        Me.GbAdherence.Text = "Conditions d'adhérence :"
        '
        'GbEfforts
        '
        Me.GbEfforts.Controls.Add(Me.GbSituationProjet)
        Me.GbEfforts.Controls.Add(Me.RbtnCompression)
        Me.GbEfforts.Controls.Add(Me.RbtnTraction)
        Me.GbEfforts.Location = New System.Drawing.Point(12, 353)
        Me.GbEfforts.Name = "GbEfforts"
        Me.GbEfforts.Size = New System.Drawing.Size(576, 96)
        Me.GbEfforts.TabIndex = 483
        Me.GbEfforts.TabStop = False
        Me.GbEfforts.Text = "Efforts :"
        '
        'GbSituationProjet
        '
        Me.GbSituationProjet.Controls.Add(Me.Label6)
        Me.GbSituationProjet.Controls.Add(Me.Label5)
        Me.GbSituationProjet.Controls.Add(Me.TxtFed)
        Me.GbSituationProjet.Controls.Add(Me.RbtnAccidentel)
        Me.GbSituationProjet.Controls.Add(Me.rbtnDurable)
        Me.GbSituationProjet.Location = New System.Drawing.Point(6, 42)
        Me.GbSituationProjet.Name = "GbSituationProjet"
        Me.GbSituationProjet.Size = New System.Drawing.Size(564, 48)
        Me.GbSituationProjet.TabIndex = 421
        Me.GbSituationProjet.TabStop = False
        Me.GbSituationProjet.Text = "Situation de projet :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(511, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 438
        Me.Label6.Text = "(KN)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(288, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 13)
        Me.Label5.TabIndex = 437
        Me.Label5.Text = "Effort de traction à reprendre :"
        '
        'TxtFed
        '
        Me.TxtFed.Location = New System.Drawing.Point(442, 24)
        Me.TxtFed.Name = "TxtFed"
        Me.TxtFed.Size = New System.Drawing.Size(63, 20)
        Me.TxtFed.TabIndex = 436
        '
        'GbModedancrage
        '
        Me.GbModedancrage.Controls.Add(Me.RbtnAncrageTS3)
        Me.GbModedancrage.Controls.Add(Me.RbtnAncrageTS2)
        Me.GbModedancrage.Controls.Add(Me.RbtnAncrageTS1)
        Me.GbModedancrage.Controls.Add(Me.PbTS)
        Me.GbModedancrage.Location = New System.Drawing.Point(729, 64)
        Me.GbModedancrage.Name = "GbModedancrage"
        Me.GbModedancrage.Size = New System.Drawing.Size(274, 306)
        Me.GbModedancrage.TabIndex = 485
        Me.GbModedancrage.TabStop = False
        Me.GbModedancrage.Text = "Mode d'ancrage pour treillis soudé:"
        '
        'PbTS
        '
        Me.PbTS.Image = Global.Calculette_beton_arme.My.Resources.Resources.AncrageCourbeTS1
        Me.PbTS.Location = New System.Drawing.Point(15, 120)
        Me.PbTS.Name = "PbTS"
        Me.PbTS.Size = New System.Drawing.Size(253, 180)
        Me.PbTS.TabIndex = 435
        Me.PbTS.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(615, 252)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 13)
        Me.Label7.TabIndex = 488
        Me.Label7.Text = "(°)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(448, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 13)
        Me.Label10.TabIndex = 487
        Me.Label10.Text = "Angle de façonnage :"
        '
        'frmAncrageCourbe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1040, 574)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtAngle)
        Me.Controls.Add(Me.GbModedancrage)
        Me.Controls.Add(Me.GbAdherence)
        Me.Controls.Add(Me.GbEfforts)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TxtCompTransversal)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TxtLA)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TxtDM)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Txta)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtC1)
        Me.Controls.Add(Me.Pb1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LblLongueurAncrage)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtNbBarres)
        Me.Controls.Add(Me.CbAcier)
        Me.Controls.Add(Me.RbtnTS)
        Me.Controls.Add(Me.rbtnHA)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnHlpbeton)
        Me.Controls.Add(Me.CbBeton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAncrageCourbe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul d'Ancrage Droit sur appui suivant EN1992-1-1 §8.3, §8.4"
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbAdherence.ResumeLayout(False)
        Me.GbAdherence.PerformLayout()
        Me.GbEfforts.ResumeLayout(False)
        Me.GbEfforts.PerformLayout()
        Me.GbSituationProjet.ResumeLayout(False)
        Me.GbSituationProjet.PerformLayout()
        Me.GbModedancrage.ResumeLayout(False)
        Me.GbModedancrage.PerformLayout()
        CType(Me.PbTS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txta As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtC1 As System.Windows.Forms.TextBox
    Friend WithEvents Pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblLongueurAncrage As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNbBarres As System.Windows.Forms.TextBox
    Friend WithEvents CbAcier As System.Windows.Forms.ComboBox
    Friend WithEvents RbtnTS As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnHA As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtDM As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtLA As System.Windows.Forms.TextBox
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtCompTransversal As System.Windows.Forms.TextBox
    Friend WithEvents GbAdherence As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnAdherMauvais As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnAdherBonne As System.Windows.Forms.RadioButton
    Friend WithEvents GbEfforts As System.Windows.Forms.GroupBox
    Friend WithEvents GbSituationProjet As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtFed As System.Windows.Forms.TextBox
    Friend WithEvents RbtnAccidentel As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnDurable As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnCompression As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTraction As System.Windows.Forms.RadioButton
    Friend WithEvents GbModedancrage As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnAncrageTS3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnAncrageTS2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnAncrageTS1 As System.Windows.Forms.RadioButton
    Friend WithEvents PbTS As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtAngle As System.Windows.Forms.TextBox
End Class
