<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAncrageDroit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAncrageDroit))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.rbtnHA = New System.Windows.Forms.RadioButton()
        Me.RbtnTS = New System.Windows.Forms.RadioButton()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.txtNbBarres = New System.Windows.Forms.TextBox()
        Me.RbtnAncrageDroitStandard = New System.Windows.Forms.RadioButton()
        Me.RbtnAncrageDroitBarreSoude = New System.Windows.Forms.RadioButton()
        Me.TxtNbTransversal = New System.Windows.Forms.TextBox()
        Me.RbtnCompression = New System.Windows.Forms.RadioButton()
        Me.RbtnTraction = New System.Windows.Forms.RadioButton()
        Me.RbtnAccidentel = New System.Windows.Forms.RadioButton()
        Me.rbtnDurable = New System.Windows.Forms.RadioButton()
        Me.RbtnAdherBonne = New System.Windows.Forms.RadioButton()
        Me.RbtnAdherMauvais = New System.Windows.Forms.RadioButton()
        Me.TxtCompTransversal = New System.Windows.Forms.TextBox()
        Me.TxtC1 = New System.Windows.Forms.TextBox()
        Me.TxtC = New System.Windows.Forms.TextBox()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblLongueurAncrage = New System.Windows.Forms.Label()
        Me.Pb1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txta = New System.Windows.Forms.TextBox()
        Me.Pb2 = New System.Windows.Forms.PictureBox()
        Me.GbModedancrage = New System.Windows.Forms.GroupBox()
        Me.LblNbTransversal = New System.Windows.Forms.Label()
        Me.GbEfforts = New System.Windows.Forms.GroupBox()
        Me.GbSituationProjet = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtFed = New System.Windows.Forms.TextBox()
        Me.GbAdherence = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbModedancrage.SuspendLayout()
        Me.GbEfforts.SuspendLayout()
        Me.GbSituationProjet.SuspendLayout()
        Me.GbAdherence.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(475, 10)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 345
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Cliquez pour lancer le calcul")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'rbtnHA
        '
        Me.rbtnHA.AutoSize = True
        Me.rbtnHA.Checked = True
        Me.rbtnHA.Location = New System.Drawing.Point(74, 57)
        Me.rbtnHA.Name = "rbtnHA"
        Me.rbtnHA.Size = New System.Drawing.Size(73, 17)
        Me.rbtnHA.TabIndex = 1
        Me.rbtnHA.TabStop = True
        Me.rbtnHA.Text = "Barres HA"
        Me.ToolTip1.SetToolTip(Me.rbtnHA, "Barres isolées HA")
        Me.rbtnHA.UseVisualStyleBackColor = True
        '
        'RbtnTS
        '
        Me.RbtnTS.AutoSize = True
        Me.RbtnTS.Location = New System.Drawing.Point(166, 57)
        Me.RbtnTS.Name = "RbtnTS"
        Me.RbtnTS.Size = New System.Drawing.Size(78, 17)
        Me.RbtnTS.TabIndex = 2
        Me.RbtnTS.Text = "TS ADETS"
        Me.ToolTip1.SetToolTip(Me.RbtnTS, "Treillis soudés ADETS")
        Me.RbtnTS.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(316, 56)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(85, 21)
        Me.CbAcier.TabIndex = 3
        Me.CbAcier.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CbAcier, "Choix du diamètre de l'armature")
        '
        'txtNbBarres
        '
        Me.txtNbBarres.Location = New System.Drawing.Point(172, 283)
        Me.txtNbBarres.Name = "txtNbBarres"
        Me.txtNbBarres.Size = New System.Drawing.Size(46, 20)
        Me.txtNbBarres.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtNbBarres, "Nombre de barres reprenant l'effort Fed")
        '
        'RbtnAncrageDroitStandard
        '
        Me.RbtnAncrageDroitStandard.AutoSize = True
        Me.RbtnAncrageDroitStandard.Checked = True
        Me.RbtnAncrageDroitStandard.Location = New System.Drawing.Point(16, 28)
        Me.RbtnAncrageDroitStandard.Name = "RbtnAncrageDroitStandard"
        Me.RbtnAncrageDroitStandard.Size = New System.Drawing.Size(132, 17)
        Me.RbtnAncrageDroitStandard.TabIndex = 4
        Me.RbtnAncrageDroitStandard.TabStop = True
        Me.RbtnAncrageDroitStandard.Text = "Ancrage droit standard"
        Me.ToolTip1.SetToolTip(Me.RbtnAncrageDroitStandard, "Cliquez pour définir le mode d'ancrage")
        Me.RbtnAncrageDroitStandard.UseVisualStyleBackColor = True
        '
        'RbtnAncrageDroitBarreSoude
        '
        Me.RbtnAncrageDroitBarreSoude.AutoSize = True
        Me.RbtnAncrageDroitBarreSoude.Location = New System.Drawing.Point(16, 65)
        Me.RbtnAncrageDroitBarreSoude.Name = "RbtnAncrageDroitBarreSoude"
        Me.RbtnAncrageDroitBarreSoude.Size = New System.Drawing.Size(255, 17)
        Me.RbtnAncrageDroitBarreSoude.TabIndex = 5
        Me.RbtnAncrageDroitBarreSoude.Text = "Ancrage droit avec barre soudée perpendiculaire"
        Me.ToolTip1.SetToolTip(Me.RbtnAncrageDroitBarreSoude, "Cliquez pour définir le mode d'ancrage")
        Me.RbtnAncrageDroitBarreSoude.UseVisualStyleBackColor = True
        '
        'TxtNbTransversal
        '
        Me.TxtNbTransversal.Location = New System.Drawing.Point(172, 309)
        Me.TxtNbTransversal.Name = "TxtNbTransversal"
        Me.TxtNbTransversal.Size = New System.Drawing.Size(46, 20)
        Me.TxtNbTransversal.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TxtNbTransversal, "Nombre de barres transversal")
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
        'TxtCompTransversal
        '
        Me.TxtCompTransversal.Location = New System.Drawing.Point(172, 335)
        Me.TxtCompTransversal.Name = "TxtCompTransversal"
        Me.TxtCompTransversal.Size = New System.Drawing.Size(46, 20)
        Me.TxtCompTransversal.TabIndex = 441
        Me.TxtCompTransversal.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TxtCompTransversal, "Valeur égale à 0 si aucune compression transversale")
        '
        'TxtC1
        '
        Me.TxtC1.Location = New System.Drawing.Point(172, 205)
        Me.TxtC1.Name = "TxtC1"
        Me.TxtC1.Size = New System.Drawing.Size(46, 20)
        Me.TxtC1.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TxtC1, "= Cnom + diamètre acier transversal éventuel")
        '
        'TxtC
        '
        Me.TxtC.Location = New System.Drawing.Point(172, 231)
        Me.TxtC.Name = "TxtC"
        Me.TxtC.Size = New System.Drawing.Size(46, 20)
        Me.TxtC.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TxtC, "= Cnom + diamètre acier transversal éventuel")
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(475, 56)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 346
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(334, 10)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 403
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(189, 12)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(127, 21)
        Me.CbBeton.TabIndex = 400
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(70, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 402
        Me.Label3.Text = "Classe de résistance :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 401
        Me.Label1.Text = "Béton :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 404
        Me.Label2.Text = "Armature :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(255, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 405
        Me.Label4.Text = "Diamètre :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(69, 286)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 13)
        Me.Label11.TabIndex = 410
        Me.Label11.Text = "Nombre de barres :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 538)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 415
        Me.Label18.Text = "Résultats :"
        '
        'LblLongueurAncrage
        '
        Me.LblLongueurAncrage.AutoSize = True
        Me.LblLongueurAncrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLongueurAncrage.Location = New System.Drawing.Point(39, 568)
        Me.LblLongueurAncrage.Name = "LblLongueurAncrage"
        Me.LblLongueurAncrage.Size = New System.Drawing.Size(48, 20)
        Me.LblLongueurAncrage.TabIndex = 414
        Me.LblLongueurAncrage.Text = "Lb  = "
        '
        'Pb1
        '
        Me.Pb1.Image = Global.Calculette_beton_arme.My.Resources.Resources.Barre_Droite
        Me.Pb1.Location = New System.Drawing.Point(346, 197)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(200, 154)
        Me.Pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pb1.TabIndex = 419
        Me.Pb1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(60, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 421
        Me.Label8.Text = "Enrobage latéral C1 :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(224, 208)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 422
        Me.Label9.Text = "(mm)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(224, 234)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 425
        Me.Label10.Text = "(mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(60, 234)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 13)
        Me.Label12.TabIndex = 424
        Me.Label12.Text = "Enrobage vertical C :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(222, 260)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 428
        Me.Label13.Text = "(mm)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(83, 260)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 13)
        Me.Label14.TabIndex = 427
        Me.Label14.Text = "Espacement a :"
        '
        'Txta
        '
        Me.Txta.Location = New System.Drawing.Point(170, 257)
        Me.Txta.Name = "Txta"
        Me.Txta.Size = New System.Drawing.Size(46, 20)
        Me.Txta.TabIndex = 8
        '
        'Pb2
        '
        Me.Pb2.Image = Global.Calculette_beton_arme.My.Resources.Resources.ancragefig8_1
        Me.Pb2.Location = New System.Drawing.Point(350, 10)
        Me.Pb2.Name = "Pb2"
        Me.Pb2.Size = New System.Drawing.Size(184, 95)
        Me.Pb2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pb2.TabIndex = 435
        Me.Pb2.TabStop = False
        '
        'GbModedancrage
        '
        Me.GbModedancrage.Controls.Add(Me.RbtnAncrageDroitBarreSoude)
        Me.GbModedancrage.Controls.Add(Me.RbtnAncrageDroitStandard)
        Me.GbModedancrage.Controls.Add(Me.Pb2)
        Me.GbModedancrage.Location = New System.Drawing.Point(12, 80)
        Me.GbModedancrage.Name = "GbModedancrage"
        Me.GbModedancrage.Size = New System.Drawing.Size(573, 111)
        Me.GbModedancrage.TabIndex = 436
        Me.GbModedancrage.TabStop = False
        Me.GbModedancrage.Text = "Mode d'ancrage"
        '
        'LblNbTransversal
        '
        Me.LblNbTransversal.AutoSize = True
        Me.LblNbTransversal.Location = New System.Drawing.Point(4, 312)
        Me.LblNbTransversal.Name = "LblNbTransversal"
        Me.LblNbTransversal.Size = New System.Drawing.Size(162, 13)
        Me.LblNbTransversal.TabIndex = 438
        Me.LblNbTransversal.Text = "Nombre de barres transversales :"
        '
        'GbEfforts
        '
        Me.GbEfforts.Controls.Add(Me.GbSituationProjet)
        Me.GbEfforts.Controls.Add(Me.RbtnCompression)
        Me.GbEfforts.Controls.Add(Me.RbtnTraction)
        Me.GbEfforts.Location = New System.Drawing.Point(9, 430)
        Me.GbEfforts.Name = "GbEfforts"
        Me.GbEfforts.Size = New System.Drawing.Size(576, 96)
        Me.GbEfforts.TabIndex = 439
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
        'GbAdherence
        '
        Me.GbAdherence.Controls.Add(Me.RbtnAdherMauvais)
        Me.GbAdherence.Controls.Add(Me.RbtnAdherBonne)
        Me.GbAdherence.Location = New System.Drawing.Point(9, 379)
        Me.GbAdherence.Name = "GbAdherence"
        Me.GbAdherence.Size = New System.Drawing.Size(200, 45)
        Me.GbAdherence.TabIndex = 440
        Me.GbAdherence.TabStop = False
        Me.GbAdherence.Text = "Conditions d'adhérence :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 338)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(133, 13)
        Me.Label7.TabIndex = 442
        Me.Label7.Text = "Compression transversale :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(224, 338)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 443
        Me.Label15.Text = "(MPa )"
        '
        'frmAncrageDroit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 595)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtCompTransversal)
        Me.Controls.Add(Me.GbAdherence)
        Me.Controls.Add(Me.GbEfforts)
        Me.Controls.Add(Me.LblNbTransversal)
        Me.Controls.Add(Me.TxtNbTransversal)
        Me.Controls.Add(Me.GbModedancrage)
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
        Me.Name = "frmAncrageDroit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul d'Ancrage Droit sur appui suivant EN1992-1-1 §8.3, §8.4"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbModedancrage.ResumeLayout(False)
        Me.GbModedancrage.PerformLayout()
        Me.GbEfforts.ResumeLayout(False)
        Me.GbEfforts.PerformLayout()
        Me.GbSituationProjet.ResumeLayout(False)
        Me.GbSituationProjet.PerformLayout()
        Me.GbAdherence.ResumeLayout(False)
        Me.GbAdherence.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RbtnTS As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnHA As System.Windows.Forms.RadioButton
    Friend WithEvents CbAcier As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNbBarres As System.Windows.Forms.TextBox
    Friend WithEvents Pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LblLongueurAncrage As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txta As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtC As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtC1 As System.Windows.Forms.TextBox
    Friend WithEvents GbModedancrage As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnAncrageDroitBarreSoude As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnAncrageDroitStandard As System.Windows.Forms.RadioButton
    Friend WithEvents Pb2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblNbTransversal As System.Windows.Forms.Label
    Friend WithEvents TxtNbTransversal As System.Windows.Forms.TextBox
    Friend WithEvents GbAdherence As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnAdherMauvais As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnAdherBonne As System.Windows.Forms.RadioButton
    Friend WithEvents GbEfforts As System.Windows.Forms.GroupBox
    Friend WithEvents GbSituationProjet As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtFed As System.Windows.Forms.TextBox
    Friend WithEvents RbtnAccidentel As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnDurable As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnCompression As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTraction As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtCompTransversal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
