<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMrRect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMrRect))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtCinf = New System.Windows.Forms.TextBox()
        Me.TxtCsup = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txth = New System.Windows.Forms.TextBox()
        Me.Txtbw = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAcierInf = New System.Windows.Forms.TextBox()
        Me.TxtAcierSup = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LblIntituléMrs11 = New System.Windows.Forms.Label()
        Me.LblIntituléMrs1 = New System.Windows.Forms.Label()
        Me.lblMrELU = New System.Windows.Forms.Label()
        Me.LblMrELS06 = New System.Windows.Forms.Label()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.LblMrELS1 = New System.Windows.Forms.Label()
        Me.LblIntituléMrs21 = New System.Windows.Forms.Label()
        Me.LblIntituléMrs2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtFcd = New System.Windows.Forms.TextBox()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.BtnHlpBeton = New System.Windows.Forms.Button()
        Me.RbtnFcd = New System.Windows.Forms.RadioButton()
        Me.RbtnFck = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LbClasse = New System.Windows.Forms.ListBox()
        Me.BtnHlpAcier = New System.Windows.Forms.Button()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtFyd = New System.Windows.Forms.TextBox()
        Me.RbtnFyd = New System.Windows.Forms.RadioButton()
        Me.RbtnFyk = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(473, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 328
        Me.PictureBox1.TabStop = False
        '
        'TxtCinf
        '
        Me.TxtCinf.Location = New System.Drawing.Point(320, 133)
        Me.TxtCinf.Name = "TxtCinf"
        Me.TxtCinf.Size = New System.Drawing.Size(50, 20)
        Me.TxtCinf.TabIndex = 3
        Me.TxtCinf.Text = "1296"
        Me.TxtCinf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCsup
        '
        Me.TxtCsup.Location = New System.Drawing.Point(320, 104)
        Me.TxtCsup.Name = "TxtCsup"
        Me.TxtCsup.Size = New System.Drawing.Size(50, 20)
        Me.TxtCsup.TabIndex = 2
        Me.TxtCsup.Text = "0"
        Me.TxtCsup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(284, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 326
        Me.Label13.Text = "C2 :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(284, 107)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 13)
        Me.Label14.TabIndex = 325
        Me.Label14.Text = "C1 :"
        '
        'Txth
        '
        Me.Txth.Location = New System.Drawing.Point(320, 64)
        Me.Txth.Name = "Txth"
        Me.Txth.Size = New System.Drawing.Size(50, 20)
        Me.Txth.TabIndex = 1
        Me.Txth.Text = "1296"
        Me.Txth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtbw
        '
        Me.Txtbw.Location = New System.Drawing.Point(320, 35)
        Me.Txtbw.Name = "Txtbw"
        Me.Txtbw.Size = New System.Drawing.Size(50, 20)
        Me.Txtbw.TabIndex = 0
        Me.Txtbw.Tag = ""
        Me.Txtbw.Text = "1296"
        Me.Txtbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(291, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 324
        Me.Label10.Text = "h :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(287, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 323
        Me.Label11.Text = "bw :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(260, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 322
        Me.Label12.Text = "Coffrage:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 318
        Me.Label2.Text = "Armatures :"
        '
        'txtAcierInf
        '
        Me.txtAcierInf.Location = New System.Drawing.Point(64, 298)
        Me.txtAcierInf.Name = "txtAcierInf"
        Me.txtAcierInf.Size = New System.Drawing.Size(50, 20)
        Me.txtAcierInf.TabIndex = 5
        Me.txtAcierInf.Text = "1296"
        Me.txtAcierInf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtAcierInf, "Section totale armature inférieure ")
        '
        'TxtAcierSup
        '
        Me.TxtAcierSup.Location = New System.Drawing.Point(64, 272)
        Me.TxtAcierSup.Name = "TxtAcierSup"
        Me.TxtAcierSup.Size = New System.Drawing.Size(50, 20)
        Me.TxtAcierSup.TabIndex = 4
        Me.TxtAcierSup.Text = " 0"
        Me.TxtAcierSup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtAcierSup, "Section totale armature supérieure - Indiquez 0 si aucune armature")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(120, 301)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 13)
        Me.Label31.TabIndex = 331
        Me.Label31.Text = "(cm²)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(120, 275)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 13)
        Me.Label19.TabIndex = 330
        Me.Label19.Text = "(cm²)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(21, 275)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 329
        Me.Label27.Text = "A sup:"
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(466, 272)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 335
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(320, 272)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 6
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 372)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 336
        Me.Label17.Text = "Résultats :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 301)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 337
        Me.Label4.Text = "A inf :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(212, 417)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 339
        Me.Label7.Text = "(KN.m)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 417)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 13)
        Me.Label8.TabIndex = 338
        Me.Label8.Text = "Moment résistant ELU :"
        '
        'LblIntituléMrs11
        '
        Me.LblIntituléMrs11.AutoSize = True
        Me.LblIntituléMrs11.Location = New System.Drawing.Point(485, 417)
        Me.LblIntituléMrs11.Name = "LblIntituléMrs11"
        Me.LblIntituléMrs11.Size = New System.Drawing.Size(99, 13)
        Me.LblIntituléMrs11.TabIndex = 341
        Me.LblIntituléMrs11.Text = "(KN.m pour 0,6.fck)"
        '
        'LblIntituléMrs1
        '
        Me.LblIntituléMrs1.AutoSize = True
        Me.LblIntituléMrs1.Location = New System.Drawing.Point(287, 417)
        Me.LblIntituléMrs1.Name = "LblIntituléMrs1"
        Me.LblIntituléMrs1.Size = New System.Drawing.Size(116, 13)
        Me.LblIntituléMrs1.TabIndex = 340
        Me.LblIntituléMrs1.Text = "Moment résistant ELS :"
        '
        'lblMrELU
        '
        Me.lblMrELU.BackColor = System.Drawing.Color.White
        Me.lblMrELU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMrELU.Location = New System.Drawing.Point(135, 413)
        Me.lblMrELU.Name = "lblMrELU"
        Me.lblMrELU.Size = New System.Drawing.Size(71, 21)
        Me.lblMrELU.TabIndex = 342
        Me.lblMrELU.Text = "192.36"
        Me.lblMrELU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMrELS06
        '
        Me.LblMrELS06.BackColor = System.Drawing.Color.White
        Me.LblMrELS06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMrELS06.Location = New System.Drawing.Point(408, 413)
        Me.LblMrELS06.Name = "LblMrELS06"
        Me.LblMrELS06.Size = New System.Drawing.Size(71, 21)
        Me.LblMrELS06.TabIndex = 343
        Me.LblMrELS06.Text = "192.36"
        Me.LblMrELS06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LblMrELS06, " Moment Résistant pour contrainte de compression béton limité à 60%fcd (classe de" &
        " durabilité XD, XF et XS)")
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'LblMrELS1
        '
        Me.LblMrELS1.BackColor = System.Drawing.Color.White
        Me.LblMrELS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMrELS1.Location = New System.Drawing.Point(408, 447)
        Me.LblMrELS1.Name = "LblMrELS1"
        Me.LblMrELS1.Size = New System.Drawing.Size(71, 21)
        Me.LblMrELS1.TabIndex = 346
        Me.LblMrELS1.Text = "192.36"
        Me.LblMrELS1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LblMrELS1, " Moment Résistant pour contrainte de compression béton limité à fcd (classe de du" &
        "rabilité XC)")
        '
        'LblIntituléMrs21
        '
        Me.LblIntituléMrs21.AutoSize = True
        Me.LblIntituléMrs21.Location = New System.Drawing.Point(485, 451)
        Me.LblIntituléMrs21.Name = "LblIntituléMrs21"
        Me.LblIntituléMrs21.Size = New System.Drawing.Size(81, 13)
        Me.LblIntituléMrs21.TabIndex = 345
        Me.LblIntituléMrs21.Text = "(KN.m pour fcd)"
        '
        'LblIntituléMrs2
        '
        Me.LblIntituléMrs2.AutoSize = True
        Me.LblIntituléMrs2.Location = New System.Drawing.Point(287, 451)
        Me.LblIntituléMrs2.Name = "LblIntituléMrs2"
        Me.LblIntituléMrs2.Size = New System.Drawing.Size(116, 13)
        Me.LblIntituléMrs2.TabIndex = 344
        Me.LblIntituléMrs2.Text = "Moment résistant ELS :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(376, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 347
        Me.Label9.Text = "(cm)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(376, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 13)
        Me.Label18.TabIndex = 348
        Me.Label18.Text = "(cm)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(376, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 349
        Me.Label20.Text = "(cm)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(376, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 350
        Me.Label21.Text = "(cm)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtFcd)
        Me.GroupBox1.Controls.Add(Me.CbBeton)
        Me.GroupBox1.Controls.Add(Me.BtnHlpBeton)
        Me.GroupBox1.Controls.Add(Me.RbtnFcd)
        Me.GroupBox1.Controls.Add(Me.RbtnFck)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 351
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Béton :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(139, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 323
        Me.Label3.Text = "(MPa)"
        '
        'TxtFcd
        '
        Me.TxtFcd.Location = New System.Drawing.Point(63, 57)
        Me.TxtFcd.Name = "TxtFcd"
        Me.TxtFcd.Size = New System.Drawing.Size(70, 20)
        Me.TxtFcd.TabIndex = 322
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(63, 18)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(70, 21)
        Me.CbBeton.TabIndex = 320
        Me.CbBeton.TabStop = False
        '
        'BtnHlpBeton
        '
        Me.BtnHlpBeton.AutoSize = True
        Me.BtnHlpBeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpBeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpBeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpBeton.Image = CType(resources.GetObject("BtnHlpBeton.Image"), System.Drawing.Image)
        Me.BtnHlpBeton.Location = New System.Drawing.Point(139, 16)
        Me.BtnHlpBeton.Name = "BtnHlpBeton"
        Me.BtnHlpBeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpBeton.TabIndex = 321
        Me.BtnHlpBeton.UseVisualStyleBackColor = True
        '
        'RbtnFcd
        '
        Me.RbtnFcd.AutoSize = True
        Me.RbtnFcd.Location = New System.Drawing.Point(11, 58)
        Me.RbtnFcd.Name = "RbtnFcd"
        Me.RbtnFcd.Size = New System.Drawing.Size(46, 17)
        Me.RbtnFcd.TabIndex = 1
        Me.RbtnFcd.Text = "fcd :"
        Me.RbtnFcd.UseVisualStyleBackColor = True
        '
        'RbtnFck
        '
        Me.RbtnFck.AutoSize = True
        Me.RbtnFck.Checked = True
        Me.RbtnFck.Location = New System.Drawing.Point(11, 19)
        Me.RbtnFck.Name = "RbtnFck"
        Me.RbtnFck.Size = New System.Drawing.Size(46, 17)
        Me.RbtnFck.TabIndex = 0
        Me.RbtnFck.TabStop = True
        Me.RbtnFck.Text = "fck :"
        Me.RbtnFck.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LbClasse)
        Me.GroupBox2.Controls.Add(Me.BtnHlpAcier)
        Me.GroupBox2.Controls.Add(Me.CbAcier)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TxtFyd)
        Me.GroupBox2.Controls.Add(Me.RbtnFyd)
        Me.GroupBox2.Controls.Add(Me.RbtnFyk)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 166)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(277, 100)
        Me.GroupBox2.TabIndex = 352
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Qualité de l'acier :"
        '
        'LbClasse
        '
        Me.LbClasse.FormattingEnabled = True
        Me.LbClasse.Items.AddRange(New Object() {"Classe A", "Classe B", "Classe C"})
        Me.LbClasse.Location = New System.Drawing.Point(191, 71)
        Me.LbClasse.Name = "LbClasse"
        Me.LbClasse.Size = New System.Drawing.Size(68, 17)
        Me.LbClasse.TabIndex = 353
        Me.ToolTip1.SetToolTip(Me.LbClasse, "Indiquez la classe de ductilité de l'armature")
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(147, 25)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 327
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(71, 27)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(70, 21)
        Me.CbAcier.TabIndex = 326
        Me.CbAcier.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(147, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 325
        Me.Label1.Text = "(MPa)"
        '
        'TxtFyd
        '
        Me.TxtFyd.Location = New System.Drawing.Point(71, 68)
        Me.TxtFyd.Name = "TxtFyd"
        Me.TxtFyd.Size = New System.Drawing.Size(70, 20)
        Me.TxtFyd.TabIndex = 324
        '
        'RbtnFyd
        '
        Me.RbtnFyd.AutoSize = True
        Me.RbtnFyd.Location = New System.Drawing.Point(20, 69)
        Me.RbtnFyd.Name = "RbtnFyd"
        Me.RbtnFyd.Size = New System.Drawing.Size(45, 17)
        Me.RbtnFyd.TabIndex = 3
        Me.RbtnFyd.Text = "fyd :"
        Me.RbtnFyd.UseVisualStyleBackColor = True
        '
        'RbtnFyk
        '
        Me.RbtnFyk.AutoSize = True
        Me.RbtnFyk.Checked = True
        Me.RbtnFyk.Location = New System.Drawing.Point(20, 30)
        Me.RbtnFyk.Name = "RbtnFyk"
        Me.RbtnFyk.Size = New System.Drawing.Size(45, 17)
        Me.RbtnFyk.TabIndex = 2
        Me.RbtnFyk.TabStop = True
        Me.RbtnFyk.Text = "fyk :"
        Me.RbtnFyk.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        '
        'frmMrRect
        '
        Me.AcceptButton = Me.BtnCalcul
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 492)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LblMrELS1)
        Me.Controls.Add(Me.LblIntituléMrs21)
        Me.Controls.Add(Me.LblIntituléMrs2)
        Me.Controls.Add(Me.LblMrELS06)
        Me.Controls.Add(Me.lblMrELU)
        Me.Controls.Add(Me.LblIntituléMrs11)
        Me.Controls.Add(Me.LblIntituléMrs1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.txtAcierInf)
        Me.Controls.Add(Me.TxtAcierSup)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TxtCinf)
        Me.Controls.Add(Me.TxtCsup)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Txth)
        Me.Controls.Add(Me.Txtbw)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMrRect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul Moment Résistant section rectangulaire"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtCinf As System.Windows.Forms.TextBox
    Friend WithEvents TxtCsup As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txth As System.Windows.Forms.TextBox
    Friend WithEvents Txtbw As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAcierInf As System.Windows.Forms.TextBox
    Friend WithEvents TxtAcierSup As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LblIntituléMrs11 As System.Windows.Forms.Label
    Friend WithEvents LblIntituléMrs1 As System.Windows.Forms.Label
    Friend WithEvents lblMrELU As System.Windows.Forms.Label
    Friend WithEvents LblMrELS06 As System.Windows.Forms.Label
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents LblMrELS1 As System.Windows.Forms.Label
    Friend WithEvents LblIntituléMrs21 As System.Windows.Forms.Label
    Friend WithEvents LblIntituléMrs2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LbClasse As System.Windows.Forms.ListBox
    Friend WithEvents BtnHlpAcier As System.Windows.Forms.Button
    Friend WithEvents CbAcier As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtFyd As System.Windows.Forms.TextBox
    Friend WithEvents RbtnFyd As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnFyk As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtFcd As System.Windows.Forms.TextBox
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents BtnHlpBeton As System.Windows.Forms.Button
    Friend WithEvents RbtnFcd As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnFck As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
