<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFluage
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFluage))
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.CbClasse = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CbTinf = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtT0 = New System.Windows.Forms.TextBox()
        Me.txtRH = New System.Windows.Forms.TextBox()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtH = New System.Windows.Forms.TextBox()
        Me.TxtBw = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPhi0 = New System.Windows.Forms.Label()
        Me.lblPhiInf = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(198, 345)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 344
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(52, 345)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 343
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Cliquez pour lancer le calcul")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'CbClasse
        '
        Me.CbClasse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbClasse.FormattingEnabled = True
        Me.CbClasse.Items.AddRange(New Object() {"Classe S", "Classe N", "Classe R"})
        Me.CbClasse.Location = New System.Drawing.Point(171, 67)
        Me.CbClasse.Name = "CbClasse"
        Me.CbClasse.Size = New System.Drawing.Size(127, 21)
        Me.CbClasse.TabIndex = 351
        Me.CbClasse.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(69, 70)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 352
        Me.Label15.Text = "Classe du ciment :"
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(171, 40)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(127, 21)
        Me.CbBeton.TabIndex = 346
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(52, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 348
        Me.Label3.Text = "Classe de résistance :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 347
        Me.Label1.Text = "Béton :"
        '
        'CbTinf
        '
        Me.CbTinf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTinf.FormattingEnabled = True
        Me.CbTinf.Items.AddRange(New Object() {"10 ans", "25 ans", "50 ans ", "100 ans"})
        Me.CbTinf.Location = New System.Drawing.Point(168, 205)
        Me.CbTinf.Name = "CbTinf"
        Me.CbTinf.Size = New System.Drawing.Size(121, 21)
        Me.CbTinf.TabIndex = 362
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(37, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 13)
        Me.Label7.TabIndex = 361
        Me.Label7.Text = "Chargement age final t∞ :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(220, 173)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 360
        Me.Label6.Text = "(jours)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 173)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 13)
        Me.Label2.TabIndex = 359
        Me.Label2.Text = "Chargement age initial t0 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(220, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 358
        Me.Label8.Text = "(%)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(53, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 13)
        Me.Label9.TabIndex = 357
        Me.Label9.Text = " Taux d'humidité RH :"
        '
        'txtT0
        '
        Me.txtT0.Location = New System.Drawing.Point(168, 170)
        Me.txtT0.Name = "txtT0"
        Me.txtT0.Size = New System.Drawing.Size(46, 20)
        Me.txtT0.TabIndex = 356
        '
        'txtRH
        '
        Me.txtRH.Location = New System.Drawing.Point(168, 136)
        Me.txtRH.Name = "txtRH"
        Me.txtRH.Size = New System.Drawing.Size(46, 20)
        Me.txtRH.TabIndex = 355
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(354, 305)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 368
        Me.Label10.Text = "(cm)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(234, 305)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 367
        Me.Label11.Text = "Hauteur H :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(155, 305)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 366
        Me.Label12.Text = "(cm)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(31, 305)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 13)
        Me.Label13.TabIndex = 365
        Me.Label13.Text = "Largeur bw :"
        '
        'TxtH
        '
        Me.TxtH.Location = New System.Drawing.Point(302, 302)
        Me.TxtH.Name = "TxtH"
        Me.TxtH.Size = New System.Drawing.Size(46, 20)
        Me.TxtH.TabIndex = 364
        '
        'TxtBw
        '
        Me.TxtBw.Location = New System.Drawing.Point(103, 302)
        Me.TxtBw.Name = "TxtBw"
        Me.TxtBw.Size = New System.Drawing.Size(46, 20)
        Me.TxtBw.TabIndex = 363
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(31, 273)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(258, 13)
        Me.Label14.TabIndex = 369
        Me.Label14.Text = "Elément rectangulaire en contact avec l'atmosphère :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 370
        Me.Label4.Text = "Environnement :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 371
        Me.Label5.Text = "Géométrie de l'élément :"
        '
        'lblPhi0
        '
        Me.lblPhi0.AutoSize = True
        Me.lblPhi0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhi0.Location = New System.Drawing.Point(36, 430)
        Me.lblPhi0.Name = "lblPhi0"
        Me.lblPhi0.Size = New System.Drawing.Size(48, 20)
        Me.lblPhi0.TabIndex = 372
        Me.lblPhi0.Text = "φ0  = "
        '
        'lblPhiInf
        '
        Me.lblPhiInf.AutoSize = True
        Me.lblPhiInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhiInf.Location = New System.Drawing.Point(142, 430)
        Me.lblPhiInf.Name = "lblPhiInf"
        Me.lblPhiInf.Size = New System.Drawing.Size(44, 20)
        Me.lblPhiInf.TabIndex = 373
        Me.lblPhiInf.Text = "φ∞ = "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 383)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 374
        Me.Label18.Text = "Résultats :"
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
        Me.BtnHlpbeton.TabIndex = 399
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'frmFluage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 476)
        Me.Controls.Add(Me.BtnHlpbeton)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblPhiInf)
        Me.Controls.Add(Me.lblPhi0)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtH)
        Me.Controls.Add(Me.TxtBw)
        Me.Controls.Add(Me.CbTinf)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtT0)
        Me.Controls.Add(Me.txtRH)
        Me.Controls.Add(Me.CbClasse)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CbBeton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFluage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "calcul du coefficient de fluage suivant EC2  Annexe B"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnEdit As Button
    Friend WithEvents BtnCalcul As Button
    Friend WithEvents CbClasse As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents CbBeton As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CbTinf As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtT0 As TextBox
    Friend WithEvents txtRH As TextBox
    Friend WithEvents EP1 As ErrorProvider
    Friend WithEvents Label14 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtH As TextBox
    Friend WithEvents TxtBw As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents lblPhiInf As Label
    Friend WithEvents lblPhi0 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnHlpbeton As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
