<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlecheNuisible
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFlecheNuisible))
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbtnHyper = New System.Windows.Forms.RadioButton()
        Me.RbtnIso = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtH = New System.Windows.Forms.TextBox()
        Me.TxtL = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPsi2 = New System.Windows.Forms.TextBox()
        Me.TxtMq = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtMc = New System.Windows.Forms.TextBox()
        Me.TxtMr = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtMp = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GbPsi = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtPsiJour = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rbtnPsiJour = New System.Windows.Forms.RadioButton()
        Me.TxtPsi = New System.Windows.Forms.TextBox()
        Me.rbtnPsi = New System.Windows.Forms.RadioButton()
        Me.RbtnMise_en_Oeuvre_Differe = New System.Windows.Forms.RadioButton()
        Me.RbtnMise_en_Oeuvre_Retarde = New System.Windows.Forms.RadioButton()
        Me.RbtnMise_en_Oeuvre_Immediate = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtAs = New System.Windows.Forms.TextBox()
        Me.Txtd = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Txtn = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LblResult = New System.Windows.Forms.Label()
        Me.lblResult1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GbPsi.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(185, 408)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 438
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(12, 408)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 437
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RbtnHyper)
        Me.GroupBox1.Controls.Add(Me.RbtnIso)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtH)
        Me.GroupBox1.Controls.Add(Me.TxtL)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtb)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(271, 179)
        Me.GroupBox1.TabIndex = 439
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Géométrie de l'élément porteur :"
        '
        'RbtnHyper
        '
        Me.RbtnHyper.AutoSize = True
        Me.RbtnHyper.Checked = True
        Me.RbtnHyper.Location = New System.Drawing.Point(158, 146)
        Me.RbtnHyper.Name = "RbtnHyper"
        Me.RbtnHyper.Size = New System.Drawing.Size(90, 17)
        Me.RbtnHyper.TabIndex = 452
        Me.RbtnHyper.TabStop = True
        Me.RbtnHyper.Text = "Hyperstatique"
        Me.RbtnHyper.UseVisualStyleBackColor = True
        '
        'RbtnIso
        '
        Me.RbtnIso.AutoSize = True
        Me.RbtnIso.Location = New System.Drawing.Point(66, 146)
        Me.RbtnIso.Name = "RbtnIso"
        Me.RbtnIso.Size = New System.Drawing.Size(76, 17)
        Me.RbtnIso.TabIndex = 451
        Me.RbtnIso.Text = "Isostatique"
        Me.RbtnIso.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 450
        Me.Label7.Text = "Elément"
        '
        'txtH
        '
        Me.txtH.Location = New System.Drawing.Point(109, 65)
        Me.txtH.Name = "txtH"
        Me.txtH.Size = New System.Drawing.Size(60, 20)
        Me.txtH.TabIndex = 2
        '
        'TxtL
        '
        Me.TxtL.Location = New System.Drawing.Point(109, 100)
        Me.TxtL.Name = "TxtL"
        Me.TxtL.Size = New System.Drawing.Size(60, 20)
        Me.TxtL.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(175, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 447
        Me.Label6.Text = "(m)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(175, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 446
        Me.Label5.Text = "(m)"
        '
        'txtb
        '
        Me.txtb.Location = New System.Drawing.Point(109, 27)
        Me.txtb.Name = "txtb"
        Me.txtb.Size = New System.Drawing.Size(60, 20)
        Me.txtb.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(175, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 444
        Me.Label3.Text = "(m)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 443
        Me.Label4.Text = "Portée entre nus L:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 442
        Me.Label1.Text = "Hauteur h:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(48, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 441
        Me.Label2.Text = "Largeur b:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txtPsi2)
        Me.GroupBox2.Controls.Add(Me.TxtMq)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.TxtMc)
        Me.GroupBox2.Controls.Add(Me.TxtMr)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TxtMp)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(308, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(225, 179)
        Me.GroupBox2.TabIndex = 440
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Efforts appliqués à l'élément:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(13, 154)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 457
        Me.Label20.Text = "Ψ2 pour Mq :"
        '
        'txtPsi2
        '
        Me.txtPsi2.Location = New System.Drawing.Point(88, 151)
        Me.txtPsi2.Name = "txtPsi2"
        Me.txtPsi2.Size = New System.Drawing.Size(60, 20)
        Me.txtPsi2.TabIndex = 8
        '
        'TxtMq
        '
        Me.TxtMq.Location = New System.Drawing.Point(88, 120)
        Me.TxtMq.Name = "TxtMq"
        Me.TxtMq.Size = New System.Drawing.Size(60, 20)
        Me.TxtMq.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TxtMq, "Moment provoqué par la charge d'exploitation")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(154, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 454
        Me.Label15.Text = "(KN.m)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(54, 123)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 13)
        Me.Label16.TabIndex = 453
        Me.Label16.Text = "Mq :"
        '
        'TxtMc
        '
        Me.TxtMc.Location = New System.Drawing.Point(88, 58)
        Me.TxtMc.Name = "TxtMc"
        Me.TxtMc.Size = New System.Drawing.Size(60, 20)
        Me.TxtMc.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TxtMc, "Moment provoqué par le poids des éléments fragile qui sont apportés sur l'élément " & _
        "béton qui les supporte")
        '
        'TxtMr
        '
        Me.TxtMr.Location = New System.Drawing.Point(88, 89)
        Me.TxtMr.Name = "TxtMr"
        Me.TxtMr.Size = New System.Drawing.Size(60, 20)
        Me.TxtMr.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TxtMr, "poids mort rapporté aprés mise en oeuvre des éléments fragiles")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(154, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 447
        Me.Label9.Text = "(KN.m)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(154, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 446
        Me.Label10.Text = "(KN.m)"
        '
        'TxtMp
        '
        Me.TxtMp.Location = New System.Drawing.Point(88, 27)
        Me.TxtMp.Name = "TxtMp"
        Me.TxtMp.Size = New System.Drawing.Size(60, 20)
        Me.TxtMp.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TxtMp, "Moment isostatique dû au poids propre")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(154, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 444
        Me.Label11.Text = "(KN.m)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(57, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 443
        Me.Label12.Text = "Mr :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(54, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 13)
        Me.Label13.TabIndex = 442
        Me.Label13.Text = "Mc :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(54, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 13)
        Me.Label14.TabIndex = 441
        Me.Label14.Text = "Mp :"
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(885, 163)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 444
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(741, 163)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(127, 21)
        Me.CbBeton.TabIndex = 441
        Me.CbBeton.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(622, 166)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 13)
        Me.Label17.TabIndex = 443
        Me.Label17.Text = "Classe de résistance :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(563, 166)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 442
        Me.Label18.Text = "Béton :"
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GbPsi)
        Me.GroupBox3.Controls.Add(Me.RbtnMise_en_Oeuvre_Differe)
        Me.GroupBox3.Controls.Add(Me.RbtnMise_en_Oeuvre_Retarde)
        Me.GroupBox3.Controls.Add(Me.RbtnMise_en_Oeuvre_Immediate)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 197)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(966, 190)
        Me.GroupBox3.TabIndex = 445
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mise en oeuvre :"
        '
        'GbPsi
        '
        Me.GbPsi.Controls.Add(Me.Label19)
        Me.GbPsi.Controls.Add(Me.TxtPsiJour)
        Me.GbPsi.Controls.Add(Me.Label8)
        Me.GbPsi.Controls.Add(Me.rbtnPsiJour)
        Me.GbPsi.Controls.Add(Me.TxtPsi)
        Me.GbPsi.Controls.Add(Me.rbtnPsi)
        Me.GbPsi.Enabled = False
        Me.GbPsi.Location = New System.Drawing.Point(13, 121)
        Me.GbPsi.Name = "GbPsi"
        Me.GbPsi.Size = New System.Drawing.Size(947, 53)
        Me.GbPsi.TabIndex = 461
        Me.GbPsi.TabStop = False
        Me.GbPsi.Text = "Détermination du coefficient Ψ"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(915, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 463
        Me.Label19.Text = "(jours)"
        '
        'TxtPsiJour
        '
        Me.TxtPsiJour.Location = New System.Drawing.Point(849, 18)
        Me.TxtPsiJour.Name = "TxtPsiJour"
        Me.TxtPsiJour.Size = New System.Drawing.Size(60, 20)
        Me.TxtPsiJour.TabIndex = 462
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(505, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(338, 13)
        Me.Label8.TabIndex = 461
        Me.Label8.Text = "Temps écoulé entre décoffrage et mise en oeuvre revêtement fragile : "
        '
        'rbtnPsiJour
        '
        Me.rbtnPsiJour.AutoSize = True
        Me.rbtnPsiJour.Location = New System.Drawing.Point(299, 19)
        Me.rbtnPsiJour.Name = "rbtnPsiJour"
        Me.rbtnPsiJour.Size = New System.Drawing.Size(200, 17)
        Me.rbtnPsiJour.TabIndex = 460
        Me.rbtnPsiJour.Text = "valeur de Ψ établie par formule (B3,9)"
        Me.rbtnPsiJour.UseVisualStyleBackColor = True
        '
        'TxtPsi
        '
        Me.TxtPsi.Location = New System.Drawing.Point(210, 18)
        Me.TxtPsi.Name = "TxtPsi"
        Me.TxtPsi.Size = New System.Drawing.Size(60, 20)
        Me.TxtPsi.TabIndex = 459
        Me.ToolTip1.SetToolTip(Me.TxtPsi, "La valeur doit être comprise entre 0 et 1")
        '
        'rbtnPsi
        '
        Me.rbtnPsi.AutoSize = True
        Me.rbtnPsi.Location = New System.Drawing.Point(11, 19)
        Me.rbtnPsi.Name = "rbtnPsi"
        Me.rbtnPsi.Size = New System.Drawing.Size(193, 17)
        Me.rbtnPsi.TabIndex = 458
        Me.rbtnPsi.Text = "valeur de Ψ renseigné directement :"
        Me.rbtnPsi.UseVisualStyleBackColor = True
        '
        'RbtnMise_en_Oeuvre_Differe
        '
        Me.RbtnMise_en_Oeuvre_Differe.AutoSize = True
        Me.RbtnMise_en_Oeuvre_Differe.Location = New System.Drawing.Point(13, 83)
        Me.RbtnMise_en_Oeuvre_Differe.Name = "RbtnMise_en_Oeuvre_Differe"
        Me.RbtnMise_en_Oeuvre_Differe.Size = New System.Drawing.Size(680, 17)
        Me.RbtnMise_en_Oeuvre_Differe.TabIndex = 460
        Me.RbtnMise_en_Oeuvre_Differe.Text = "La mise en oeuvre des éléments fragiles intervient quelques temps après le décoff" & _
    "rage de l'élément porteur - Détermination du coefficient Ψ:"
        Me.RbtnMise_en_Oeuvre_Differe.UseVisualStyleBackColor = True
        '
        'RbtnMise_en_Oeuvre_Retarde
        '
        Me.RbtnMise_en_Oeuvre_Retarde.AutoSize = True
        Me.RbtnMise_en_Oeuvre_Retarde.Checked = True
        Me.RbtnMise_en_Oeuvre_Retarde.Location = New System.Drawing.Point(13, 58)
        Me.RbtnMise_en_Oeuvre_Retarde.Name = "RbtnMise_en_Oeuvre_Retarde"
        Me.RbtnMise_en_Oeuvre_Retarde.Size = New System.Drawing.Size(519, 17)
        Me.RbtnMise_en_Oeuvre_Retarde.TabIndex = 459
        Me.RbtnMise_en_Oeuvre_Retarde.TabStop = True
        Me.RbtnMise_en_Oeuvre_Retarde.Text = "La mise en oeuvre des éléments fragiles intervient trés longtemps après le décoff" & _
    "rage de l'élément porteur"
        Me.RbtnMise_en_Oeuvre_Retarde.UseVisualStyleBackColor = True
        '
        'RbtnMise_en_Oeuvre_Immediate
        '
        Me.RbtnMise_en_Oeuvre_Immediate.AutoSize = True
        Me.RbtnMise_en_Oeuvre_Immediate.Location = New System.Drawing.Point(13, 29)
        Me.RbtnMise_en_Oeuvre_Immediate.Name = "RbtnMise_en_Oeuvre_Immediate"
        Me.RbtnMise_en_Oeuvre_Immediate.Size = New System.Drawing.Size(521, 17)
        Me.RbtnMise_en_Oeuvre_Immediate.TabIndex = 458
        Me.RbtnMise_en_Oeuvre_Immediate.Text = "La mise en oeuvre des éléments fragiles intervient immédiatement après le décoffr" & _
    "age de l'élément porteur"
        Me.RbtnMise_en_Oeuvre_Immediate.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtAs)
        Me.GroupBox4.Controls.Add(Me.Txtd)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Txtn)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Location = New System.Drawing.Point(561, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(417, 136)
        Me.GroupBox4.TabIndex = 446
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Caractéristiques de l'élément:"
        '
        'TxtAs
        '
        Me.TxtAs.Location = New System.Drawing.Point(291, 62)
        Me.TxtAs.Name = "TxtAs"
        Me.TxtAs.Size = New System.Drawing.Size(60, 20)
        Me.TxtAs.TabIndex = 10
        '
        'Txtd
        '
        Me.Txtd.Location = New System.Drawing.Point(291, 98)
        Me.Txtd.Name = "Txtd"
        Me.Txtd.Size = New System.Drawing.Size(60, 20)
        Me.Txtd.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(357, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 447
        Me.Label22.Text = "(cm²)"
        '
        'Txtn
        '
        Me.Txtn.Location = New System.Drawing.Point(289, 31)
        Me.Txtn.Name = "Txtn"
        Me.Txtn.Size = New System.Drawing.Size(60, 20)
        Me.Txtn.TabIndex = 9
        Me.Txtn.Text = "15"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(357, 101)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 13)
        Me.Label24.TabIndex = 444
        Me.Label24.Text = "(m)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(25, 101)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(260, 13)
        Me.Label25.TabIndex = 443
        Me.Label25.Text = "Distance entre le cdg des Aciers et la fibre comprimé :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(126, 65)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(159, 13)
        Me.Label26.TabIndex = 442
        Me.Label26.Text = "Section totale des acier tendus :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(78, 34)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(205, 13)
        Me.Label27.TabIndex = 441
        Me.Label27.Text = "Coefficient d'équivalence Acier-Béton (n) :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(12, 462)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 24)
        Me.Label21.TabIndex = 454
        Me.Label21.Text = "Résultats :"
        '
        'LblResult
        '
        Me.LblResult.AutoSize = True
        Me.LblResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResult.Location = New System.Drawing.Point(12, 505)
        Me.LblResult.Name = "LblResult"
        Me.LblResult.Size = New System.Drawing.Size(102, 20)
        Me.LblResult.TabIndex = 453
        Me.LblResult.Text = "W nuisible  = "
        '
        'lblResult1
        '
        Me.lblResult1.AutoSize = True
        Me.lblResult1.Location = New System.Drawing.Point(12, 536)
        Me.lblResult1.Name = "lblResult1"
        Me.lblResult1.Size = New System.Drawing.Size(195, 13)
        Me.lblResult1.TabIndex = 455
        Me.lblResult1.Text = "(Voir note de calcul pour plus de détails)"
        '
        'frmFlecheNuisible
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 571)
        Me.Controls.Add(Me.lblResult1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.LblResult)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.BtnHlpbeton)
        Me.Controls.Add(Me.CbBeton)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFlecheNuisible"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul des flèches nuisibles suivant les Recommandations Professionnelles de " & _
    "mars 2007"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GbPsi.ResumeLayout(False)
        Me.GbPsi.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnHyper As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnIso As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtH As System.Windows.Forms.TextBox
    Friend WithEvents TxtL As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtb As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtMq As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtMc As System.Windows.Forms.TextBox
    Friend WithEvents TxtMr As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtMp As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtAs As System.Windows.Forms.TextBox
    Friend WithEvents Txtd As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txtn As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents RbtnMise_en_Oeuvre_Differe As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnMise_en_Oeuvre_Retarde As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnMise_en_Oeuvre_Immediate As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPsi2 As System.Windows.Forms.TextBox
    Friend WithEvents GbPsi As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtPsiJour As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbtnPsiJour As System.Windows.Forms.RadioButton
    Friend WithEvents TxtPsi As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rbtnPsi As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LblResult As System.Windows.Forms.Label
    Friend WithEvents lblResult1 As System.Windows.Forms.Label
End Class
