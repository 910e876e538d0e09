<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEffortMaxBarre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEffortMaxBarre))
        Me.GbSituationProjet = New System.Windows.Forms.GroupBox()
        Me.RbtnAutre = New System.Windows.Forms.RadioButton()
        Me.TxtGamaS = New System.Windows.Forms.TextBox()
        Me.RbtnAccidentel = New System.Windows.Forms.RadioButton()
        Me.rbtnDurable = New System.Windows.Forms.RadioButton()
        Me.CbAcier = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.BtnHlpAcier = New System.Windows.Forms.Button()
        Me.CbAcierDiam = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblFed = New System.Windows.Forms.Label()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GbSituationProjet.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GbSituationProjet
        '
        Me.GbSituationProjet.Controls.Add(Me.RbtnAutre)
        Me.GbSituationProjet.Controls.Add(Me.TxtGamaS)
        Me.GbSituationProjet.Controls.Add(Me.RbtnAccidentel)
        Me.GbSituationProjet.Controls.Add(Me.rbtnDurable)
        Me.GbSituationProjet.Location = New System.Drawing.Point(2, 141)
        Me.GbSituationProjet.Name = "GbSituationProjet"
        Me.GbSituationProjet.Size = New System.Drawing.Size(349, 117)
        Me.GbSituationProjet.TabIndex = 422
        Me.GbSituationProjet.TabStop = False
        Me.GbSituationProjet.Text = "Situation de projet :"
        '
        'RbtnAutre
        '
        Me.RbtnAutre.AutoSize = True
        Me.RbtnAutre.Location = New System.Drawing.Point(42, 94)
        Me.RbtnAutre.Name = "RbtnAutre"
        Me.RbtnAutre.Size = New System.Drawing.Size(85, 17)
        Me.RbtnAutre.TabIndex = 439
        Me.RbtnAutre.Text = "Autre  -  ɣs ="
        Me.RbtnAutre.UseVisualStyleBackColor = True
        '
        'TxtGamaS
        '
        Me.TxtGamaS.Location = New System.Drawing.Point(133, 93)
        Me.TxtGamaS.Name = "TxtGamaS"
        Me.TxtGamaS.Size = New System.Drawing.Size(63, 20)
        Me.TxtGamaS.TabIndex = 436
        Me.TxtGamaS.Visible = False
        '
        'RbtnAccidentel
        '
        Me.RbtnAccidentel.AutoSize = True
        Me.RbtnAccidentel.Location = New System.Drawing.Point(42, 59)
        Me.RbtnAccidentel.Name = "RbtnAccidentel"
        Me.RbtnAccidentel.Size = New System.Drawing.Size(127, 17)
        Me.RbtnAccidentel.TabIndex = 435
        Me.RbtnAccidentel.Text = "Accidentelle  -  ɣs = 1"
        Me.RbtnAccidentel.UseVisualStyleBackColor = True
        '
        'rbtnDurable
        '
        Me.rbtnDurable.AutoSize = True
        Me.rbtnDurable.Checked = True
        Me.rbtnDurable.Location = New System.Drawing.Point(42, 25)
        Me.rbtnDurable.Name = "rbtnDurable"
        Me.rbtnDurable.Size = New System.Drawing.Size(121, 17)
        Me.rbtnDurable.TabIndex = 434
        Me.rbtnDurable.TabStop = True
        Me.rbtnDurable.Text = "Durable  -  ɣs = 1.15"
        Me.rbtnDurable.UseVisualStyleBackColor = True
        '
        'CbAcier
        '
        Me.CbAcier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcier.FormattingEnabled = True
        Me.CbAcier.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcier.Location = New System.Drawing.Point(137, 98)
        Me.CbAcier.Name = "CbAcier"
        Me.CbAcier.Size = New System.Drawing.Size(85, 21)
        Me.CbAcier.TabIndex = 423
        Me.CbAcier.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 424
        Me.Label4.Text = "Diamètre barre HA :"
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(21, 397)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 429
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Cliquez pour lancer le calcul")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'BtnHlpAcier
        '
        Me.BtnHlpAcier.AutoSize = True
        Me.BtnHlpAcier.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpAcier.FlatAppearance.BorderSize = 0
        Me.BtnHlpAcier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpAcier.Image = CType(resources.GetObject("BtnHlpAcier.Image"), System.Drawing.Image)
        Me.BtnHlpAcier.Location = New System.Drawing.Point(251, 98)
        Me.BtnHlpAcier.Name = "BtnHlpAcier"
        Me.BtnHlpAcier.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpAcier.TabIndex = 426
        Me.BtnHlpAcier.UseVisualStyleBackColor = True
        '
        'CbAcierDiam
        '
        Me.CbAcierDiam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAcierDiam.FormattingEnabled = True
        Me.CbAcierDiam.Items.AddRange(New Object() {"C12/15", "C16/20", "C20/25", "C25/30", "C30/37"})
        Me.CbAcierDiam.Location = New System.Drawing.Point(137, 50)
        Me.CbAcierDiam.Name = "CbAcierDiam"
        Me.CbAcierDiam.Size = New System.Drawing.Size(85, 21)
        Me.CbAcierDiam.TabIndex = 425
        Me.CbAcierDiam.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(339, 15)
        Me.Label2.TabIndex = 427
        Me.Label2.Text = "Acier armature                                                                                    "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(61, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 428
        Me.Label1.Text = "Classe acier :"
        '
        'BtnEdit
        '
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(201, 397)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(110, 25)
        Me.BtnEdit.TabIndex = 430
        Me.BtnEdit.Text = "Editer"
        Me.BtnEdit.UseVisualStyleBackColor = True
        Me.BtnEdit.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 293)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 432
        Me.Label18.Text = "Résultats :"
        '
        'LblFed
        '
        Me.LblFed.AutoSize = True
        Me.LblFed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFed.Location = New System.Drawing.Point(12, 325)
        Me.LblFed.Name = "LblFed"
        Me.LblFed.Size = New System.Drawing.Size(40, 13)
        Me.LblFed.TabIndex = 431
        Me.LblFed.Text = "Fed  = "
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'frmEffortMaxBarre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 450)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LblFed)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnHlpAcier)
        Me.Controls.Add(Me.CbAcierDiam)
        Me.Controls.Add(Me.CbAcier)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GbSituationProjet)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEffortMaxBarre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Effort maximal de traction d'une barre HA"
        Me.GbSituationProjet.ResumeLayout(False)
        Me.GbSituationProjet.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GbSituationProjet As GroupBox
    Friend WithEvents TxtGamaS As TextBox
    Friend WithEvents RbtnAccidentel As RadioButton
    Friend WithEvents rbtnDurable As RadioButton
    Friend WithEvents CbAcier As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents RbtnAutre As RadioButton
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents BtnHlpAcier As Button
    Friend WithEvents CbAcierDiam As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnEdit As Button
    Friend WithEvents BtnCalcul As Button
    Friend WithEvents Label18 As Label
    Friend WithEvents LblFed As Label
    Friend WithEvents EP1 As ErrorProvider
End Class
