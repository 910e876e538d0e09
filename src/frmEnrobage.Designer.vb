<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnrobage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnrobage))
        Me.GBExposition = New System.Windows.Forms.GroupBox()
        Me.ChkbX0 = New System.Windows.Forms.CheckBox()
        Me.GBChimique = New System.Windows.Forms.GroupBox()
        Me.RbtnXa3 = New System.Windows.Forms.RadioButton()
        Me.RbtnXa2 = New System.Windows.Forms.RadioButton()
        Me.RbtnXa1 = New System.Windows.Forms.RadioButton()
        Me.GbGel = New System.Windows.Forms.GroupBox()
        Me.RbtnXf4 = New System.Windows.Forms.RadioButton()
        Me.RbtnXf3 = New System.Windows.Forms.RadioButton()
        Me.RbtnXf2 = New System.Windows.Forms.RadioButton()
        Me.RbtnXf1 = New System.Windows.Forms.RadioButton()
        Me.GbMer = New System.Windows.Forms.GroupBox()
        Me.RbtnXs3 = New System.Windows.Forms.RadioButton()
        Me.RbtnXs2 = New System.Windows.Forms.RadioButton()
        Me.RbtnXs1 = New System.Windows.Forms.RadioButton()
        Me.GbChlorure = New System.Windows.Forms.GroupBox()
        Me.RbtnXd3 = New System.Windows.Forms.RadioButton()
        Me.RbtnXd2 = New System.Windows.Forms.RadioButton()
        Me.RbtnXd1 = New System.Windows.Forms.RadioButton()
        Me.GbCarbo = New System.Windows.Forms.GroupBox()
        Me.RbtnXc4 = New System.Windows.Forms.RadioButton()
        Me.RbtnXc3 = New System.Windows.Forms.RadioButton()
        Me.RbtnXc2 = New System.Windows.Forms.RadioButton()
        Me.RbtnXc1 = New System.Windows.Forms.RadioButton()
        Me.CbDuree = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.GbBeton = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CbNatureCiment = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CbCompact_Enrobage = New System.Windows.Forms.ComboBox()
        Me.lblEnrobage = New System.Windows.Forms.Label()
        Me.lblResult2 = New System.Windows.Forms.Label()
        Me.lblResult1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Rbtn32inf = New System.Windows.Forms.RadioButton()
        Me.Rbtn32sup = New System.Windows.Forms.RadioButton()
        Me.CbHA = New System.Windows.Forms.ComboBox()
        Me.GBExposition.SuspendLayout()
        Me.GBChimique.SuspendLayout()
        Me.GbGel.SuspendLayout()
        Me.GbMer.SuspendLayout()
        Me.GbChlorure.SuspendLayout()
        Me.GbCarbo.SuspendLayout()
        Me.GbBeton.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBExposition
        '
        Me.GBExposition.Controls.Add(Me.ChkbX0)
        Me.GBExposition.Controls.Add(Me.GBChimique)
        Me.GBExposition.Controls.Add(Me.GbGel)
        Me.GBExposition.Controls.Add(Me.GbMer)
        Me.GBExposition.Controls.Add(Me.GbChlorure)
        Me.GBExposition.Controls.Add(Me.GbCarbo)
        Me.GBExposition.Location = New System.Drawing.Point(12, 12)
        Me.GBExposition.Name = "GBExposition"
        Me.GBExposition.Size = New System.Drawing.Size(976, 278)
        Me.GBExposition.TabIndex = 1
        Me.GBExposition.TabStop = False
        Me.GBExposition.Text = "Classe d'exposition :"
        '
        'ChkbX0
        '
        Me.ChkbX0.AutoSize = True
        Me.ChkbX0.Location = New System.Drawing.Point(12, 39)
        Me.ChkbX0.Name = "ChkbX0"
        Me.ChkbX0.Size = New System.Drawing.Size(229, 17)
        Me.ChkbX0.TabIndex = 348
        Me.ChkbX0.Text = "X0 - aucun risque d'attaque et de corrosion"
        Me.ChkbX0.UseVisualStyleBackColor = True
        '
        'GBChimique
        '
        Me.GBChimique.Controls.Add(Me.RbtnXa3)
        Me.GBChimique.Controls.Add(Me.RbtnXa2)
        Me.GBChimique.Controls.Add(Me.RbtnXa1)
        Me.GBChimique.Location = New System.Drawing.Point(12, 202)
        Me.GBChimique.Name = "GBChimique"
        Me.GBChimique.Size = New System.Drawing.Size(518, 51)
        Me.GBChimique.TabIndex = 7
        Me.GBChimique.TabStop = False
        Me.GBChimique.Text = "Attaques chimiques :"
        '
        'RbtnXa3
        '
        Me.RbtnXa3.AutoSize = True
        Me.RbtnXa3.Location = New System.Drawing.Point(358, 19)
        Me.RbtnXa3.Name = "RbtnXa3"
        Me.RbtnXa3.Size = New System.Drawing.Size(128, 17)
        Me.RbtnXa3.TabIndex = 6
        Me.RbtnXa3.TabStop = True
        Me.RbtnXa3.Text = "XA3 - forte agressivité"
        Me.RbtnXa3.UseVisualStyleBackColor = True
        '
        'RbtnXa2
        '
        Me.RbtnXa2.AutoSize = True
        Me.RbtnXa2.Location = New System.Drawing.Point(172, 19)
        Me.RbtnXa2.Name = "RbtnXa2"
        Me.RbtnXa2.Size = New System.Drawing.Size(148, 17)
        Me.RbtnXa2.TabIndex = 4
        Me.RbtnXa2.TabStop = True
        Me.RbtnXa2.Text = "XA2 - agressivité modérée"
        Me.RbtnXa2.UseVisualStyleBackColor = True
        '
        'RbtnXa1
        '
        Me.RbtnXa1.AutoSize = True
        Me.RbtnXa1.Location = New System.Drawing.Point(6, 19)
        Me.RbtnXa1.Name = "RbtnXa1"
        Me.RbtnXa1.Size = New System.Drawing.Size(132, 17)
        Me.RbtnXa1.TabIndex = 3
        Me.RbtnXa1.TabStop = True
        Me.RbtnXa1.Text = "XA1 - faible agressivité"
        Me.RbtnXa1.UseVisualStyleBackColor = True
        '
        'GbGel
        '
        Me.GbGel.Controls.Add(Me.RbtnXf4)
        Me.GbGel.Controls.Add(Me.RbtnXf3)
        Me.GbGel.Controls.Add(Me.RbtnXf2)
        Me.GbGel.Controls.Add(Me.RbtnXf1)
        Me.GbGel.Location = New System.Drawing.Point(12, 145)
        Me.GbGel.Name = "GbGel"
        Me.GbGel.Size = New System.Drawing.Size(958, 51)
        Me.GbGel.TabIndex = 6
        Me.GbGel.TabStop = False
        Me.GbGel.Text = "Attaque gel / dégel :"
        '
        'RbtnXf4
        '
        Me.RbtnXf4.AutoSize = True
        Me.RbtnXf4.Location = New System.Drawing.Point(719, 19)
        Me.RbtnXf4.Name = "RbtnXf4"
        Me.RbtnXf4.Size = New System.Drawing.Size(218, 17)
        Me.RbtnXf4.TabIndex = 9
        Me.RbtnXf4.TabStop = True
        Me.RbtnXf4.Text = "XF4 - saturation forte avec déverglaçage"
        Me.RbtnXf4.UseVisualStyleBackColor = True
        '
        'RbtnXf3
        '
        Me.RbtnXf3.AutoSize = True
        Me.RbtnXf3.Location = New System.Drawing.Point(492, 19)
        Me.RbtnXf3.Name = "RbtnXf3"
        Me.RbtnXf3.Size = New System.Drawing.Size(216, 17)
        Me.RbtnXf3.TabIndex = 8
        Me.RbtnXf3.TabStop = True
        Me.RbtnXf3.Text = "XF3 - saturation forte sans déverglaçage"
        Me.RbtnXf3.UseVisualStyleBackColor = True
        '
        'RbtnXf2
        '
        Me.RbtnXf2.AutoSize = True
        Me.RbtnXf2.Location = New System.Drawing.Point(248, 19)
        Me.RbtnXf2.Name = "RbtnXf2"
        Me.RbtnXf2.Size = New System.Drawing.Size(238, 17)
        Me.RbtnXf2.TabIndex = 7
        Me.RbtnXf2.TabStop = True
        Me.RbtnXf2.Text = "XF2 - saturation modérée avec déverglaçage"
        Me.RbtnXf2.UseVisualStyleBackColor = True
        '
        'RbtnXf1
        '
        Me.RbtnXf1.AutoSize = True
        Me.RbtnXf1.Location = New System.Drawing.Point(6, 19)
        Me.RbtnXf1.Name = "RbtnXf1"
        Me.RbtnXf1.Size = New System.Drawing.Size(236, 17)
        Me.RbtnXf1.TabIndex = 3
        Me.RbtnXf1.TabStop = True
        Me.RbtnXf1.Text = "XF1 - saturation modérée sans déverglaçage"
        Me.RbtnXf1.UseVisualStyleBackColor = True
        '
        'GbMer
        '
        Me.GbMer.Controls.Add(Me.RbtnXs3)
        Me.GbMer.Controls.Add(Me.RbtnXs2)
        Me.GbMer.Controls.Add(Me.RbtnXs1)
        Me.GbMer.Location = New System.Drawing.Point(547, 76)
        Me.GbMer.Name = "GbMer"
        Me.GbMer.Size = New System.Drawing.Size(422, 51)
        Me.GbMer.TabIndex = 5
        Me.GbMer.TabStop = False
        Me.GbMer.Text = "Corrosion induite par les chlorures présents dans l'eau de mer :"
        '
        'RbtnXs3
        '
        Me.RbtnXs3.AutoSize = True
        Me.RbtnXs3.Location = New System.Drawing.Point(209, 19)
        Me.RbtnXs3.Name = "RbtnXs3"
        Me.RbtnXs3.Size = New System.Drawing.Size(199, 17)
        Me.RbtnXs3.TabIndex = 6
        Me.RbtnXs3.TabStop = True
        Me.RbtnXs3.Text = "XS3 - Marnage, projections, embruns"
        Me.RbtnXs3.UseVisualStyleBackColor = True
        '
        'RbtnXs2
        '
        Me.RbtnXs2.AutoSize = True
        Me.RbtnXs2.Location = New System.Drawing.Point(106, 19)
        Me.RbtnXs2.Name = "RbtnXs2"
        Me.RbtnXs2.Size = New System.Drawing.Size(97, 17)
        Me.RbtnXs2.TabIndex = 4
        Me.RbtnXs2.TabStop = True
        Me.RbtnXs2.Text = "XS2 - Immergé "
        Me.RbtnXs2.UseVisualStyleBackColor = True
        '
        'RbtnXs1
        '
        Me.RbtnXs1.AutoSize = True
        Me.RbtnXs1.Location = New System.Drawing.Point(6, 19)
        Me.RbtnXs1.Name = "RbtnXs1"
        Me.RbtnXs1.Size = New System.Drawing.Size(94, 17)
        Me.RbtnXs1.TabIndex = 3
        Me.RbtnXs1.TabStop = True
        Me.RbtnXs1.Text = "XS1 - Air marin"
        Me.RbtnXs1.UseVisualStyleBackColor = True
        '
        'GbChlorure
        '
        Me.GbChlorure.Controls.Add(Me.RbtnXd3)
        Me.GbChlorure.Controls.Add(Me.RbtnXd2)
        Me.GbChlorure.Controls.Add(Me.RbtnXd1)
        Me.GbChlorure.Location = New System.Drawing.Point(12, 76)
        Me.GbChlorure.Name = "GbChlorure"
        Me.GbChlorure.Size = New System.Drawing.Size(518, 51)
        Me.GbChlorure.TabIndex = 4
        Me.GbChlorure.TabStop = False
        Me.GbChlorure.Text = "Corrosion induite par les chlorures :"
        '
        'RbtnXd3
        '
        Me.RbtnXd3.AutoSize = True
        Me.RbtnXd3.Location = New System.Drawing.Point(312, 19)
        Me.RbtnXd3.Name = "RbtnXd3"
        Me.RbtnXd3.Size = New System.Drawing.Size(196, 17)
        Me.RbtnXd3.TabIndex = 6
        Me.RbtnXd3.TabStop = True
        Me.RbtnXd3.Text = "XD3 - alternativement humide et sec"
        Me.RbtnXd3.UseVisualStyleBackColor = True
        '
        'RbtnXd2
        '
        Me.RbtnXd2.AutoSize = True
        Me.RbtnXd2.Location = New System.Drawing.Point(150, 19)
        Me.RbtnXd2.Name = "RbtnXd2"
        Me.RbtnXd2.Size = New System.Drawing.Size(156, 17)
        Me.RbtnXd2.TabIndex = 4
        Me.RbtnXd2.TabStop = True
        Me.RbtnXd2.Text = "XD2 - humide, rarement sec"
        Me.RbtnXd2.UseVisualStyleBackColor = True
        '
        'RbtnXd1
        '
        Me.RbtnXd1.AutoSize = True
        Me.RbtnXd1.Location = New System.Drawing.Point(6, 19)
        Me.RbtnXd1.Name = "RbtnXd1"
        Me.RbtnXd1.Size = New System.Drawing.Size(138, 17)
        Me.RbtnXd1.TabIndex = 3
        Me.RbtnXd1.TabStop = True
        Me.RbtnXd1.Text = "XD1 - humidité modérée"
        Me.RbtnXd1.UseVisualStyleBackColor = True
        '
        'GbCarbo
        '
        Me.GbCarbo.Controls.Add(Me.RbtnXc4)
        Me.GbCarbo.Controls.Add(Me.RbtnXc3)
        Me.GbCarbo.Controls.Add(Me.RbtnXc2)
        Me.GbCarbo.Controls.Add(Me.RbtnXc1)
        Me.GbCarbo.Location = New System.Drawing.Point(246, 19)
        Me.GbCarbo.Name = "GbCarbo"
        Me.GbCarbo.Size = New System.Drawing.Size(723, 51)
        Me.GbCarbo.TabIndex = 3
        Me.GbCarbo.TabStop = False
        Me.GbCarbo.Text = "Corrosion induite par la carbonatation :"
        '
        'RbtnXc4
        '
        Me.RbtnXc4.AutoSize = True
        Me.RbtnXc4.Location = New System.Drawing.Point(524, 19)
        Me.RbtnXc4.Name = "RbtnXc4"
        Me.RbtnXc4.Size = New System.Drawing.Size(195, 17)
        Me.RbtnXc4.TabIndex = 6
        Me.RbtnXc4.TabStop = True
        Me.RbtnXc4.Text = "XC4 - alternativement humide et sec"
        Me.RbtnXc4.UseVisualStyleBackColor = True
        '
        'RbtnXc3
        '
        Me.RbtnXc3.AutoSize = True
        Me.RbtnXc3.Location = New System.Drawing.Point(373, 19)
        Me.RbtnXc3.Name = "RbtnXc3"
        Me.RbtnXc3.Size = New System.Drawing.Size(145, 17)
        Me.RbtnXc3.TabIndex = 5
        Me.RbtnXc3.TabStop = True
        Me.RbtnXc3.Text = "XC3 - humididité modérée"
        Me.RbtnXc3.UseVisualStyleBackColor = True
        '
        'RbtnXc2
        '
        Me.RbtnXc2.AutoSize = True
        Me.RbtnXc2.Location = New System.Drawing.Point(212, 19)
        Me.RbtnXc2.Name = "RbtnXc2"
        Me.RbtnXc2.Size = New System.Drawing.Size(155, 17)
        Me.RbtnXc2.TabIndex = 4
        Me.RbtnXc2.TabStop = True
        Me.RbtnXc2.Text = "XC2 - humide, rarement sec"
        Me.RbtnXc2.UseVisualStyleBackColor = True
        '
        'RbtnXc1
        '
        Me.RbtnXc1.AutoSize = True
        Me.RbtnXc1.Location = New System.Drawing.Point(6, 19)
        Me.RbtnXc1.Name = "RbtnXc1"
        Me.RbtnXc1.Size = New System.Drawing.Size(200, 17)
        Me.RbtnXc1.TabIndex = 3
        Me.RbtnXc1.TabStop = True
        Me.RbtnXc1.Text = "XC1 - sec ou humide en permanence"
        Me.RbtnXc1.UseVisualStyleBackColor = True
        '
        'CbDuree
        '
        Me.CbDuree.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbDuree.FormattingEnabled = True
        Me.CbDuree.Items.AddRange(New Object() {"10 ans", "25 ans", "50 ans ", "100 ans"})
        Me.CbDuree.Location = New System.Drawing.Point(158, 313)
        Me.CbDuree.Name = "CbDuree"
        Me.CbDuree.Size = New System.Drawing.Size(103, 21)
        Me.CbDuree.TabIndex = 111
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(12, 316)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(140, 13)
        Me.Label34.TabIndex = 110
        Me.Label34.Text = "Durée d'utilisation du projet :"
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(188, 410)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 113
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        Me.BtnEdit.Visible = False
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(12, 410)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 112
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'GbBeton
        '
        Me.GbBeton.Controls.Add(Me.Label2)
        Me.GbBeton.Controls.Add(Me.CbNatureCiment)
        Me.GbBeton.Controls.Add(Me.Label1)
        Me.GbBeton.Controls.Add(Me.CbBeton)
        Me.GbBeton.Controls.Add(Me.BtnHlpbeton)
        Me.GbBeton.Location = New System.Drawing.Point(289, 296)
        Me.GbBeton.Name = "GbBeton"
        Me.GbBeton.Size = New System.Drawing.Size(298, 99)
        Me.GbBeton.TabIndex = 276
        Me.GbBeton.TabStop = False
        Me.GbBeton.Text = "Béton :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 278
        Me.Label2.Text = "Nature du ciment :"
        '
        'CbNatureCiment
        '
        Me.CbNatureCiment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbNatureCiment.FormattingEnabled = True
        Me.CbNatureCiment.Items.AddRange(New Object() {"CEM I sans cendre volante", "Autres ...."})
        Me.CbNatureCiment.Location = New System.Drawing.Point(128, 57)
        Me.CbNatureCiment.Name = "CbNatureCiment"
        Me.CbNatureCiment.Size = New System.Drawing.Size(158, 21)
        Me.CbNatureCiment.TabIndex = 277
        Me.CbNatureCiment.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 276
        Me.Label1.Text = "Classe de résistance :"
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(128, 22)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(70, 21)
        Me.CbBeton.TabIndex = 274
        Me.CbBeton.TabStop = False
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(204, 20)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 275
        Me.ToolTip1.SetToolTip(Me.BtnHlpbeton, "Cliquez pour afficher l'aide")
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 356)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 280
        Me.Label3.Text = "Enrobage compact :"
        '
        'CbCompact_Enrobage
        '
        Me.CbCompact_Enrobage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbCompact_Enrobage.FormattingEnabled = True
        Me.CbCompact_Enrobage.Items.AddRange(New Object() {"Oui", "Non"})
        Me.CbCompact_Enrobage.Location = New System.Drawing.Point(158, 353)
        Me.CbCompact_Enrobage.Name = "CbCompact_Enrobage"
        Me.CbCompact_Enrobage.Size = New System.Drawing.Size(103, 21)
        Me.CbCompact_Enrobage.TabIndex = 279
        Me.CbCompact_Enrobage.TabStop = False
        '
        'lblEnrobage
        '
        Me.lblEnrobage.BackColor = System.Drawing.Color.White
        Me.lblEnrobage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEnrobage.Location = New System.Drawing.Point(169, 488)
        Me.lblEnrobage.Name = "lblEnrobage"
        Me.lblEnrobage.Size = New System.Drawing.Size(54, 21)
        Me.lblEnrobage.TabIndex = 346
        Me.lblEnrobage.Text = "192.36"
        Me.lblEnrobage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult2
        '
        Me.lblResult2.AutoSize = True
        Me.lblResult2.Location = New System.Drawing.Point(229, 492)
        Me.lblResult2.Name = "lblResult2"
        Me.lblResult2.Size = New System.Drawing.Size(27, 13)
        Me.lblResult2.TabIndex = 345
        Me.lblResult2.Text = "(cm)"
        '
        'lblResult1
        '
        Me.lblResult1.AutoSize = True
        Me.lblResult1.Location = New System.Drawing.Point(23, 492)
        Me.lblResult1.Name = "lblResult1"
        Me.lblResult1.Size = New System.Drawing.Size(140, 13)
        Me.lblResult1.TabIndex = 344
        Me.lblResult1.Text = "L'enrobage nominal sera de "
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 461)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 343
        Me.Label17.Text = "Résultats :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CbHA)
        Me.GroupBox1.Controls.Add(Me.Rbtn32sup)
        Me.GroupBox1.Controls.Add(Me.Rbtn32inf)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(615, 296)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 139)
        Me.GroupBox1.TabIndex = 347
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enrobage minimal vis-à-vis des exigences d'adhérence:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Diamètre de la barre HA :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Dimension nominale du plus gros granulat :"
        '
        'Rbtn32inf
        '
        Me.Rbtn32inf.AutoSize = True
        Me.Rbtn32inf.Location = New System.Drawing.Point(244, 58)
        Me.Rbtn32inf.Name = "Rbtn32inf"
        Me.Rbtn32inf.Size = New System.Drawing.Size(62, 17)
        Me.Rbtn32inf.TabIndex = 2
        Me.Rbtn32inf.TabStop = True
        Me.Rbtn32inf.Text = "≤ 32mm"
        Me.Rbtn32inf.UseVisualStyleBackColor = True
        '
        'Rbtn32sup
        '
        Me.Rbtn32sup.AutoSize = True
        Me.Rbtn32sup.Location = New System.Drawing.Point(244, 82)
        Me.Rbtn32sup.Name = "Rbtn32sup"
        Me.Rbtn32sup.Size = New System.Drawing.Size(62, 17)
        Me.Rbtn32sup.TabIndex = 3
        Me.Rbtn32sup.TabStop = True
        Me.Rbtn32sup.Text = "> 32mm"
        Me.Rbtn32sup.UseVisualStyleBackColor = True
        '
        'CbHA
        '
        Me.CbHA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbHA.FormattingEnabled = True
        Me.CbHA.Items.AddRange(New Object() {"6", "8", "10", "12", "14", "16", "20", "25", "32", "40"})
        Me.CbHA.Location = New System.Drawing.Point(153, 22)
        Me.CbHA.Name = "CbHA"
        Me.CbHA.Size = New System.Drawing.Size(54, 21)
        Me.CbHA.TabIndex = 4
        Me.CbHA.TabStop = False
        '
        'frmEnrobage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1031, 527)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblEnrobage)
        Me.Controls.Add(Me.lblResult2)
        Me.Controls.Add(Me.lblResult1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CbCompact_Enrobage)
        Me.Controls.Add(Me.GbBeton)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.CbDuree)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.GBExposition)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnrobage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enrobage"
        Me.GBExposition.ResumeLayout(False)
        Me.GBExposition.PerformLayout()
        Me.GBChimique.ResumeLayout(False)
        Me.GBChimique.PerformLayout()
        Me.GbGel.ResumeLayout(False)
        Me.GbGel.PerformLayout()
        Me.GbMer.ResumeLayout(False)
        Me.GbMer.PerformLayout()
        Me.GbChlorure.ResumeLayout(False)
        Me.GbChlorure.PerformLayout()
        Me.GbCarbo.ResumeLayout(False)
        Me.GbCarbo.PerformLayout()
        Me.GbBeton.ResumeLayout(False)
        Me.GbBeton.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GBExposition As System.Windows.Forms.GroupBox
    Friend WithEvents GBChimique As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnXa3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXa2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXa1 As System.Windows.Forms.RadioButton
    Friend WithEvents GbGel As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnXf4 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXf3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXf2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXf1 As System.Windows.Forms.RadioButton
    Friend WithEvents GbMer As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnXs3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXs2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXs1 As System.Windows.Forms.RadioButton
    Friend WithEvents GbChlorure As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnXd3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXd2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXd1 As System.Windows.Forms.RadioButton
    Friend WithEvents GbCarbo As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnXc4 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXc3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXc2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnXc1 As System.Windows.Forms.RadioButton
    Friend WithEvents CbDuree As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents GbBeton As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CbNatureCiment As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CbCompact_Enrobage As System.Windows.Forms.ComboBox
    Friend WithEvents lblEnrobage As System.Windows.Forms.Label
    Friend WithEvents lblResult2 As System.Windows.Forms.Label
    Friend WithEvents lblResult1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ChkbX0 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CbHA As System.Windows.Forms.ComboBox
    Friend WithEvents Rbtn32sup As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn32inf As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
