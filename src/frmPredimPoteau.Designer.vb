<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPredimPoteau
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPredimPoteau))
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.GbCoffrage = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtLf = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RbtnCirculaire = New System.Windows.Forms.RadioButton()
        Me.RbtnRectangulaire = New System.Windows.Forms.RadioButton()
        Me.RbtnCarre = New System.Windows.Forms.RadioButton()
        Me.Txtbw = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CbBeton = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnHlpbeton = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNu = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Rtb1 = New System.Windows.Forms.RichTextBox()
        Me.BtnHlpAcier = New System.Windows.Forms.Button()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkbThonier = New System.Windows.Forms.CheckBox()
        Me.ChkbBAEL = New System.Windows.Forms.CheckBox()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.GbCoffrage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(447, 341)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 6
        Me.BtnCalcul.Text = "Calcul"
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'GbCoffrage
        '
        Me.GbCoffrage.Controls.Add(Me.Label9)
        Me.GbCoffrage.Controls.Add(Me.TxtLf)
        Me.GbCoffrage.Controls.Add(Me.Label10)
        Me.GbCoffrage.Controls.Add(Me.Label1)
        Me.GbCoffrage.Controls.Add(Me.RbtnCirculaire)
        Me.GbCoffrage.Controls.Add(Me.RbtnRectangulaire)
        Me.GbCoffrage.Controls.Add(Me.RbtnCarre)
        Me.GbCoffrage.Controls.Add(Me.Txtbw)
        Me.GbCoffrage.Controls.Add(Me.Label11)
        Me.GbCoffrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbCoffrage.Location = New System.Drawing.Point(12, 12)
        Me.GbCoffrage.Name = "GbCoffrage"
        Me.GbCoffrage.Size = New System.Drawing.Size(545, 75)
        Me.GbCoffrage.TabIndex = 1
        Me.GbCoffrage.TabStop = False
        Me.GbCoffrage.Text = "Coffrage :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(468, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 436
        Me.Label9.Text = "(m)"
        '
        'TxtLf
        '
        Me.TxtLf.Location = New System.Drawing.Point(412, 39)
        Me.TxtLf.Name = "TxtLf"
        Me.TxtLf.Size = New System.Drawing.Size(50, 20)
        Me.TxtLf.TabIndex = 5
        Me.TxtLf.Tag = ""
        Me.TxtLf.Text = "2,80"
        Me.TxtLf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(276, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 13)
        Me.Label10.TabIndex = 435
        Me.Label10.Text = "Longueur de flambement :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(198, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 433
        Me.Label1.Text = "(cm)"
        '
        'RbtnCirculaire
        '
        Me.RbtnCirculaire.AutoSize = True
        Me.RbtnCirculaire.Location = New System.Drawing.Point(224, 16)
        Me.RbtnCirculaire.Name = "RbtnCirculaire"
        Me.RbtnCirculaire.Size = New System.Drawing.Size(68, 17)
        Me.RbtnCirculaire.TabIndex = 3
        Me.RbtnCirculaire.Text = "Circulaire"
        Me.RbtnCirculaire.UseVisualStyleBackColor = True
        '
        'RbtnRectangulaire
        '
        Me.RbtnRectangulaire.AutoSize = True
        Me.RbtnRectangulaire.Location = New System.Drawing.Point(105, 16)
        Me.RbtnRectangulaire.Name = "RbtnRectangulaire"
        Me.RbtnRectangulaire.Size = New System.Drawing.Size(91, 17)
        Me.RbtnRectangulaire.TabIndex = 2
        Me.RbtnRectangulaire.Text = "Rectangulaire"
        Me.RbtnRectangulaire.UseVisualStyleBackColor = True
        '
        'RbtnCarre
        '
        Me.RbtnCarre.AutoSize = True
        Me.RbtnCarre.Checked = True
        Me.RbtnCarre.Location = New System.Drawing.Point(23, 16)
        Me.RbtnCarre.Name = "RbtnCarre"
        Me.RbtnCarre.Size = New System.Drawing.Size(50, 17)
        Me.RbtnCarre.TabIndex = 1
        Me.RbtnCarre.TabStop = True
        Me.RbtnCarre.Text = "Carré"
        Me.RbtnCarre.UseVisualStyleBackColor = True
        '
        'Txtbw
        '
        Me.Txtbw.Location = New System.Drawing.Point(142, 39)
        Me.Txtbw.Name = "Txtbw"
        Me.Txtbw.Size = New System.Drawing.Size(50, 20)
        Me.Txtbw.TabIndex = 4
        Me.Txtbw.Tag = ""
        Me.Txtbw.Text = "20"
        Me.Txtbw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(31, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 13)
        Me.Label11.TabIndex = 425
        Me.Label11.Text = "Dimension minimale :"
        Me.ToolTip1.SetToolTip(Me.Label11, "Dimension minimale de la section du poteau")
        '
        'CbBeton
        '
        Me.CbBeton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBeton.FormattingEnabled = True
        Me.CbBeton.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbBeton.Location = New System.Drawing.Point(46, 138)
        Me.CbBeton.Name = "CbBeton"
        Me.CbBeton.Size = New System.Drawing.Size(70, 21)
        Me.CbBeton.TabIndex = 422
        Me.CbBeton.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 425
        Me.Label3.Text = "fck :"
        '
        'BtnHlpbeton
        '
        Me.BtnHlpbeton.AutoSize = True
        Me.BtnHlpbeton.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpbeton.FlatAppearance.BorderSize = 0
        Me.BtnHlpbeton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpbeton.Image = CType(resources.GetObject("BtnHlpbeton.Image"), System.Drawing.Image)
        Me.BtnHlpbeton.Location = New System.Drawing.Point(122, 138)
        Me.BtnHlpbeton.Name = "BtnHlpbeton"
        Me.BtnHlpbeton.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpbeton.TabIndex = 424
        Me.BtnHlpbeton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 423
        Me.Label4.Text = "Béton :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 426
        Me.Label5.Text = "Effort normal ELU :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(117, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 436
        Me.Label6.Text = "(MN)"
        '
        'txtNu
        '
        Me.txtNu.Location = New System.Drawing.Point(61, 227)
        Me.txtNu.Name = "txtNu"
        Me.txtNu.Size = New System.Drawing.Size(50, 20)
        Me.txtNu.TabIndex = 6
        Me.txtNu.Tag = ""
        Me.txtNu.Text = "0,95"
        Me.txtNu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 435
        Me.Label7.Text = "Nu :"
        '
        'Rtb1
        '
        Me.Rtb1.Location = New System.Drawing.Point(7, 429)
        Me.Rtb1.Name = "Rtb1"
        Me.Rtb1.Size = New System.Drawing.Size(550, 226)
        Me.Rtb1.TabIndex = 437
        Me.Rtb1.Text = ""
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(467, 136)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 440
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"500 A", "500 B", "540 B", "540 C"})
        Me.CbAcier.Location = New System.Drawing.Point(391, 138)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(70, 21)
        Me.CbAcier.TabIndex = 438
        Me.CbAcier.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(313, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 439
        Me.Label2.Text = "Acier armature:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 413)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 441
        Me.Label8.Text = "Résultats :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkbThonier)
        Me.GroupBox1.Controls.Add(Me.ChkbBAEL)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 274)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(547, 52)
        Me.GroupBox1.TabIndex = 442
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Méthode de prédimensionnement :"
        '
        'ChkbThonier
        '
        Me.ChkbThonier.AutoSize = True
        Me.ChkbThonier.Location = New System.Drawing.Point(285, 29)
        Me.ChkbThonier.Name = "ChkbThonier"
        Me.ChkbThonier.Size = New System.Drawing.Size(232, 17)
        Me.ChkbThonier.TabIndex = 8
        Me.ChkbThonier.Text = "Suivant Recommandations Professionnelles"
        Me.ChkbThonier.UseVisualStyleBackColor = True
        '
        'ChkbBAEL
        '
        Me.ChkbBAEL.AutoSize = True
        Me.ChkbBAEL.Location = New System.Drawing.Point(19, 29)
        Me.ChkbBAEL.Name = "ChkbBAEL"
        Me.ChkbBAEL.Size = New System.Drawing.Size(229, 17)
        Me.ChkbBAEL.TabIndex = 7
        Me.ChkbBAEL.Text = "Suivant règle ""compression centrée"" BAEL"
        Me.ChkbBAEL.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(313, 141)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 13)
        Me.Label12.TabIndex = 443
        Me.Label12.Text = "fyk et classe :"
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(447, 375)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 7
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'frmPredimPoteau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 667)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BtnHlpAcier)
        Me.Controls.Add(Me.CbAcier)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Rtb1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNu)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CbBeton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnHlpbeton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GbCoffrage)
        Me.Controls.Add(Me.BtnCalcul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPredimPoteau"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pré-dimensionnement de poteau en béton armé"
        Me.GbCoffrage.ResumeLayout(False)
        Me.GbCoffrage.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnCalcul As System.Windows.Forms.Button
    Friend WithEvents GbCoffrage As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RbtnCirculaire As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnRectangulaire As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnCarre As System.Windows.Forms.RadioButton
    Friend WithEvents Txtbw As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CbBeton As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnHlpbeton As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNu As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Rtb1 As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnHlpAcier As System.Windows.Forms.Button
    Friend WithEvents CbAcier As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkbThonier As System.Windows.Forms.CheckBox
    Friend WithEvents ChkbBAEL As System.Windows.Forms.CheckBox
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtLf As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BtnEdit As System.Windows.Forms.Button

End Class
