<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecouvrement
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecouvrement))
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GbAdherence = New System.Windows.Forms.GroupBox()
        Me.RbtnAdherMauvais = New System.Windows.Forms.RadioButton()
        Me.RbtnAdherBonne = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txta = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtC = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtC1 = New System.Windows.Forms.TextBox()
        Me.Pb1 = New System.Windows.Forms.PictureBox()
        Me.GbEfforts = New System.Windows.Forms.GroupBox()
        Me.lblCompTrans_Unite = New System.Windows.Forms.Label()
        Me.lblCompTrans = New System.Windows.Forms.Label()
        Me.TxtCompTransversal = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbtnFed = New System.Windows.Forms.RadioButton()
        Me.RbtnLimiteElastique = New System.Windows.Forms.RadioButton()
        Me.lblFed_Nb = New System.Windows.Forms.Label()
        Me.txtNbBarres = New System.Windows.Forms.TextBox()
        Me.lblFed_Kn = New System.Windows.Forms.Label()
        Me.lblFed = New System.Windows.Forms.Label()
        Me.TxtFed = New System.Windows.Forms.TextBox()
        Me.RbtnCompression = New System.Windows.Forms.RadioButton()
        Me.RbtnTraction = New System.Windows.Forms.RadioButton()
        Me.GbSituationProjet = New System.Windows.Forms.GroupBox()
        Me.RbtnAccidentel = New System.Windows.Forms.RadioButton()
        Me.rbtnDurable = New System.Windows.Forms.RadioButton()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.RbtnTS = New System.Windows.Forms.RadioButton()
        Me.rbtnHA = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblLongueurAncrage = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtRo1 = New System.Windows.Forms.TextBox()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnHlpAcier = New System.Windows.Forms.Button()
        Me.CbQualiteAcier = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GbAdherence.SuspendLayout()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbEfforts.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GbSituationProjet.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(187, 6)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(127, 21)
        Me.CbBeton.TabIndex = 445
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(68, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 447
        Me.Label3.Text = "Classe de résistance :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 446
        Me.Label1.Text = "Béton :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 448
        Me.Label2.Text = "Armature :"
        '
        'GbAdherence
        '
        Me.GbAdherence.Controls.Add(Me.RbtnAdherMauvais)
        Me.GbAdherence.Controls.Add(Me.RbtnAdherBonne)
        Me.GbAdherence.Location = New System.Drawing.Point(23, 240)
        Me.GbAdherence.Name = "GbAdherence"
        Me.GbAdherence.Size = New System.Drawing.Size(253, 50)
        Me.GbAdherence.TabIndex = 463
        Me.GbAdherence.TabStop = False
        Me.GbAdherence.Text = "Conditions d'adhérence des armatures :"
        '
        'RbtnAdherMauvais
        '
        Me.RbtnAdherMauvais.AutoSize = True
        Me.RbtnAdherMauvais.Location = New System.Drawing.Point(118, 19)
        Me.RbtnAdherMauvais.Name = "RbtnAdherMauvais"
        Me.RbtnAdherMauvais.Size = New System.Drawing.Size(76, 17)
        Me.RbtnAdherMauvais.TabIndex = 12
        Me.RbtnAdherMauvais.Text = "Mauvaises"
        Me.RbtnAdherMauvais.UseVisualStyleBackColor = True
        '
        'RbtnAdherBonne
        '
        Me.RbtnAdherBonne.AutoSize = True
        Me.RbtnAdherBonne.Checked = True
        Me.RbtnAdherBonne.Location = New System.Drawing.Point(6, 19)
        Me.RbtnAdherBonne.Name = "RbtnAdherBonne"
        Me.RbtnAdherBonne.Size = New System.Drawing.Size(61, 17)
        Me.RbtnAdherBonne.TabIndex = 11
        Me.RbtnAdherBonne.TabStop = True
        Me.RbtnAdherBonne.Text = "Bonnes"
        Me.RbtnAdherBonne.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(282, 215)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 461
        Me.Label13.Text = "(mm)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(143, 215)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 13)
        Me.Label14.TabIndex = 460
        Me.Label14.Text = "Espacement a :"
        '
        'Txta
        '
        Me.Txta.Location = New System.Drawing.Point(230, 212)
        Me.Txta.Name = "Txta"
        Me.Txta.Size = New System.Drawing.Size(46, 20)
        Me.Txta.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(282, 189)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 459
        Me.Label10.Text = "(mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(118, 189)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 13)
        Me.Label12.TabIndex = 458
        Me.Label12.Text = "Enrobage vertical C :"
        '
        'TxtC
        '
        Me.TxtC.Location = New System.Drawing.Point(230, 186)
        Me.TxtC.Name = "TxtC"
        Me.TxtC.Size = New System.Drawing.Size(46, 20)
        Me.TxtC.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(282, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 457
        Me.Label9.Text = "(mm)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(118, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 456
        Me.Label8.Text = "Enrobage latéral C1 :"
        '
        'TxtC1
        '
        Me.TxtC1.Location = New System.Drawing.Point(230, 160)
        Me.TxtC1.Name = "TxtC1"
        Me.TxtC1.Size = New System.Drawing.Size(46, 20)
        Me.TxtC1.TabIndex = 1
        '
        'Pb1
        '
        Me.Pb1.Image = Global.Calculette_beton_arme.My.Resources.Resources.Barre_Droite
        Me.Pb1.Location = New System.Drawing.Point(331, 146)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(122, 98)
        Me.Pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pb1.TabIndex = 455
        Me.Pb1.TabStop = False
        '
        'GbEfforts
        '
        Me.GbEfforts.Controls.Add(Me.lblCompTrans_Unite)
        Me.GbEfforts.Controls.Add(Me.lblCompTrans)
        Me.GbEfforts.Controls.Add(Me.TxtCompTransversal)
        Me.GbEfforts.Controls.Add(Me.GroupBox1)
        Me.GbEfforts.Controls.Add(Me.RbtnCompression)
        Me.GbEfforts.Controls.Add(Me.RbtnTraction)
        Me.GbEfforts.Controls.Add(Me.GbSituationProjet)
        Me.GbEfforts.Location = New System.Drawing.Point(17, 352)
        Me.GbEfforts.Name = "GbEfforts"
        Me.GbEfforts.Size = New System.Drawing.Size(578, 240)
        Me.GbEfforts.TabIndex = 467
        Me.GbEfforts.TabStop = False
        Me.GbEfforts.Text = "Efforts :"
        '
        'lblCompTrans_Unite
        '
        Me.lblCompTrans_Unite.AutoSize = True
        Me.lblCompTrans_Unite.Location = New System.Drawing.Point(480, 22)
        Me.lblCompTrans_Unite.Name = "lblCompTrans_Unite"
        Me.lblCompTrans_Unite.Size = New System.Drawing.Size(38, 13)
        Me.lblCompTrans_Unite.TabIndex = 483
        Me.lblCompTrans_Unite.Text = "(MPa )"
        '
        'lblCompTrans
        '
        Me.lblCompTrans.AutoSize = True
        Me.lblCompTrans.Location = New System.Drawing.Point(289, 22)
        Me.lblCompTrans.Name = "lblCompTrans"
        Me.lblCompTrans.Size = New System.Drawing.Size(133, 13)
        Me.lblCompTrans.TabIndex = 482
        Me.lblCompTrans.Text = "Compression transversale :"
        '
        'TxtCompTransversal
        '
        Me.TxtCompTransversal.Location = New System.Drawing.Point(428, 19)
        Me.TxtCompTransversal.Name = "TxtCompTransversal"
        Me.TxtCompTransversal.Size = New System.Drawing.Size(46, 20)
        Me.TxtCompTransversal.TabIndex = 481
        Me.TxtCompTransversal.Text = "0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RbtnFed)
        Me.GroupBox1.Controls.Add(Me.RbtnLimiteElastique)
        Me.GroupBox1.Controls.Add(Me.lblFed_Nb)
        Me.GroupBox1.Controls.Add(Me.txtNbBarres)
        Me.GroupBox1.Controls.Add(Me.lblFed_Kn)
        Me.GroupBox1.Controls.Add(Me.lblFed)
        Me.GroupBox1.Controls.Add(Me.TxtFed)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(559, 106)
        Me.GroupBox1.TabIndex = 480
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Intensité de la contrainte appliquée à l'armature :"
        '
        'RbtnFed
        '
        Me.RbtnFed.AutoSize = True
        Me.RbtnFed.Location = New System.Drawing.Point(213, 19)
        Me.RbtnFed.Name = "RbtnFed"
        Me.RbtnFed.Size = New System.Drawing.Size(321, 17)
        Me.RbtnFed.TabIndex = 463
        Me.RbtnFed.Text = "Suivant la valeur calculée à partir de l'effort indiqué ci-dessous:"
        Me.ToolTip1.SetToolTip(Me.RbtnFed, "A cocher si vous souhaitez une contrainte sur l'acier inférieure à la limite élast" & _
        "ique")
        Me.RbtnFed.UseVisualStyleBackColor = True
        '
        'RbtnLimiteElastique
        '
        Me.RbtnLimiteElastique.AutoSize = True
        Me.RbtnLimiteElastique.Checked = True
        Me.RbtnLimiteElastique.Location = New System.Drawing.Point(6, 19)
        Me.RbtnLimiteElastique.Name = "RbtnLimiteElastique"
        Me.RbtnLimiteElastique.Size = New System.Drawing.Size(196, 17)
        Me.RbtnLimiteElastique.TabIndex = 462
        Me.RbtnLimiteElastique.TabStop = True
        Me.RbtnLimiteElastique.Text = "Validée à la limite élastique de l'acier"
        Me.ToolTip1.SetToolTip(Me.RbtnLimiteElastique, "A cocher si vous souhaitez calculer la longueur de recouvrement à la limite élasti" & _
        "que")
        Me.RbtnLimiteElastique.UseVisualStyleBackColor = True
        '
        'lblFed_Nb
        '
        Me.lblFed_Nb.AutoSize = True
        Me.lblFed_Nb.Location = New System.Drawing.Point(8, 71)
        Me.lblFed_Nb.Name = "lblFed_Nb"
        Me.lblFed_Nb.Size = New System.Drawing.Size(197, 13)
        Me.lblFed_Nb.TabIndex = 461
        Me.lblFed_Nb.Text = "Nombre de barres reprenant l'effort Fed :"
        Me.lblFed_Nb.Visible = False
        '
        'txtNbBarres
        '
        Me.txtNbBarres.Location = New System.Drawing.Point(211, 68)
        Me.txtNbBarres.Name = "txtNbBarres"
        Me.txtNbBarres.Size = New System.Drawing.Size(63, 20)
        Me.txtNbBarres.TabIndex = 2
        Me.txtNbBarres.Visible = False
        '
        'lblFed_Kn
        '
        Me.lblFed_Kn.AutoSize = True
        Me.lblFed_Kn.Location = New System.Drawing.Point(280, 45)
        Me.lblFed_Kn.Name = "lblFed_Kn"
        Me.lblFed_Kn.Size = New System.Drawing.Size(274, 13)
        Me.lblFed_Kn.TabIndex = 459
        Me.lblFed_Kn.Text = "KN, répartie sur l'ensemble des barres formant armatures."
        Me.lblFed_Kn.Visible = False
        '
        'lblFed
        '
        Me.lblFed.AutoSize = True
        Me.lblFed.Location = New System.Drawing.Point(33, 45)
        Me.lblFed.Name = "lblFed"
        Me.lblFed.Size = New System.Drawing.Size(172, 13)
        Me.lblFed.TabIndex = 458
        Me.lblFed.Text = "Fed = Effort Maximum à reprendre :"
        Me.lblFed.Visible = False
        '
        'TxtFed
        '
        Me.TxtFed.Location = New System.Drawing.Point(211, 42)
        Me.TxtFed.Name = "TxtFed"
        Me.TxtFed.Size = New System.Drawing.Size(63, 20)
        Me.TxtFed.TabIndex = 1
        Me.TxtFed.Visible = False
        '
        'RbtnCompression
        '
        Me.RbtnCompression.AutoSize = True
        Me.RbtnCompression.Location = New System.Drawing.Point(138, 19)
        Me.RbtnCompression.Name = "RbtnCompression"
        Me.RbtnCompression.Size = New System.Drawing.Size(127, 17)
        Me.RbtnCompression.TabIndex = 479
        Me.RbtnCompression.Text = "Effort de compression"
        Me.ToolTip1.SetToolTip(Me.RbtnCompression, "Effort de compression")
        Me.RbtnCompression.UseVisualStyleBackColor = True
        '
        'RbtnTraction
        '
        Me.RbtnTraction.AutoSize = True
        Me.RbtnTraction.Checked = True
        Me.RbtnTraction.Location = New System.Drawing.Point(12, 19)
        Me.RbtnTraction.Name = "RbtnTraction"
        Me.RbtnTraction.Size = New System.Drawing.Size(103, 17)
        Me.RbtnTraction.TabIndex = 478
        Me.RbtnTraction.TabStop = True
        Me.RbtnTraction.Text = "Effort de traction"
        Me.ToolTip1.SetToolTip(Me.RbtnTraction, "Effort de traction")
        Me.RbtnTraction.UseVisualStyleBackColor = True
        '
        'GbSituationProjet
        '
        Me.GbSituationProjet.Controls.Add(Me.RbtnAccidentel)
        Me.GbSituationProjet.Controls.Add(Me.rbtnDurable)
        Me.GbSituationProjet.Location = New System.Drawing.Point(6, 61)
        Me.GbSituationProjet.Name = "GbSituationProjet"
        Me.GbSituationProjet.Size = New System.Drawing.Size(559, 54)
        Me.GbSituationProjet.TabIndex = 477
        Me.GbSituationProjet.TabStop = False
        Me.GbSituationProjet.Text = "Situation de projet :"
        '
        'RbtnAccidentel
        '
        Me.RbtnAccidentel.AutoSize = True
        Me.RbtnAccidentel.Location = New System.Drawing.Point(89, 23)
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
        Me.rbtnDurable.Location = New System.Drawing.Point(6, 23)
        Me.rbtnDurable.Name = "rbtnDurable"
        Me.rbtnDurable.Size = New System.Drawing.Size(62, 17)
        Me.rbtnDurable.TabIndex = 434
        Me.rbtnDurable.TabStop = True
        Me.rbtnDurable.Text = "Durable"
        Me.ToolTip1.SetToolTip(Me.rbtnDurable, "Situation durable ou transitoire")
        Me.rbtnDurable.UseVisualStyleBackColor = True
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(485, 311)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 469
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(485, 265)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 468
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(313, 48)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(85, 21)
        Me.CbAcier.TabIndex = 472
        Me.CbAcier.TabStop = False
        '
        'RbtnTS
        '
        Me.RbtnTS.AutoSize = True
        Me.RbtnTS.Location = New System.Drawing.Point(163, 49)
        Me.RbtnTS.Name = "RbtnTS"
        Me.RbtnTS.Size = New System.Drawing.Size(78, 17)
        Me.RbtnTS.TabIndex = 471
        Me.RbtnTS.Text = "TS ADETS"
        Me.RbtnTS.UseVisualStyleBackColor = True
        '
        'rbtnHA
        '
        Me.rbtnHA.AutoSize = True
        Me.rbtnHA.Checked = True
        Me.rbtnHA.Location = New System.Drawing.Point(71, 49)
        Me.rbtnHA.Name = "rbtnHA"
        Me.rbtnHA.Size = New System.Drawing.Size(73, 17)
        Me.rbtnHA.TabIndex = 470
        Me.rbtnHA.TabStop = True
        Me.rbtnHA.Text = "Barres HA"
        Me.rbtnHA.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(252, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 473
        Me.Label4.Text = "Diamètre :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(14, 608)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 475
        Me.Label18.Text = "Résultats :"
        '
        'LblLongueurAncrage
        '
        Me.LblLongueurAncrage.AutoSize = True
        Me.LblLongueurAncrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLongueurAncrage.Location = New System.Drawing.Point(49, 638)
        Me.LblLongueurAncrage.Name = "LblLongueurAncrage"
        Me.LblLongueurAncrage.Size = New System.Drawing.Size(48, 20)
        Me.LblLongueurAncrage.TabIndex = 474
        Me.LblLongueurAncrage.Text = "L0  = "
        '
        'txtRo1
        '
        Me.txtRo1.Location = New System.Drawing.Point(230, 296)
        Me.txtRo1.Name = "txtRo1"
        Me.txtRo1.Size = New System.Drawing.Size(46, 20)
        Me.txtRo1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtRo1, "La valeur doit être entière")
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(331, 6)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 476
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(80, 84)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 479
        Me.Label16.Text = "fyk et classe :"
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(234, 79)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 478
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'CbQualiteAcier
        '
        Me.CbQualiteAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbQualiteAcier.FormattingEnabled = True
        Me.CbQualiteAcier.Location = New System.Drawing.Point(158, 81)
        Me.CbQualiteAcier.Name = "CbQualiteAcier"
        Me.CbQualiteAcier.Size = New System.Drawing.Size(70, 21)
        Me.CbQualiteAcier.TabIndex = 477
        Me.CbQualiteAcier.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(507, 23)
        Me.Label17.TabIndex = 480
        Me.Label17.Text = "Conditions d'environnement de l'armature                                                                                                                                      "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(282, 299)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 483
        Me.Label5.Text = "(%)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(65, 299)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(159, 13)
        Me.Label6.TabIndex = 482
        Me.Label6.Text = "Proportion de recouvrement ρ1 :"
        '
        'frmRecouvrement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 667)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtRo1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.BtnHlpAcier)
        Me.Controls.Add(Me.CbQualiteAcier)
        Me.Controls.Add(Me.BtnHlpbeton)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LblLongueurAncrage)
        Me.Controls.Add(Me.CbAcier)
        Me.Controls.Add(Me.RbtnTS)
        Me.Controls.Add(Me.rbtnHA)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.GbEfforts)
        Me.Controls.Add(Me.GbAdherence)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Txta)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtC)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtC1)
        Me.Controls.Add(Me.Pb1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CbBeton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRecouvrement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul du recouvrement des armatures suivant EN1992-1-1"
        Me.GbAdherence.ResumeLayout(False)
        Me.GbAdherence.PerformLayout()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbEfforts.ResumeLayout(False)
        Me.GbEfforts.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GbSituationProjet.ResumeLayout(False)
        Me.GbSituationProjet.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GbAdherence As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnAdherMauvais As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnAdherBonne As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txta As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtC As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtC1 As System.Windows.Forms.TextBox
    Friend WithEvents Pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents GbEfforts As System.Windows.Forms.GroupBox
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents CbAcier As System.Windows.Forms.ComboBox
    Friend WithEvents RbtnTS As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnHA As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblLongueurAncrage As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents GbSituationProjet As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnAccidentel As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnDurable As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnCompression As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTraction As System.Windows.Forms.RadioButton
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpAcier As System.Windows.Forms.Button
    Friend WithEvents CbQualiteAcier As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnFed As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnLimiteElastique As System.Windows.Forms.RadioButton
    Friend WithEvents lblFed_Nb As System.Windows.Forms.Label
    Friend WithEvents txtNbBarres As System.Windows.Forms.TextBox
    Friend WithEvents lblFed_Kn As System.Windows.Forms.Label
    Friend WithEvents lblFed As System.Windows.Forms.Label
    Friend WithEvents TxtFed As System.Windows.Forms.TextBox
    Friend WithEvents lblCompTrans_Unite As System.Windows.Forms.Label
    Friend WithEvents lblCompTrans As System.Windows.Forms.Label
    Friend WithEvents TxtCompTransversal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRo1 As System.Windows.Forms.TextBox
End Class
