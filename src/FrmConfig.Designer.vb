<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig))
        Me.BtnReinit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnAnnuler = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TpMateriaux = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtGba = New System.Windows.Forms.TextBox()
        Me.TxtGbd = New System.Windows.Forms.TextBox()
        Me.TxtMvFe = New System.Windows.Forms.TextBox()
        Me.TxtGsd = New System.Windows.Forms.TextBox()
        Me.TxtEs = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtGsa = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAk = New System.Windows.Forms.TextBox()
        Me.TxtAeps = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtBk = New System.Windows.Forms.TextBox()
        Me.TxtBeps = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtCk = New System.Windows.Forms.TextBox()
        Me.TxtCeps = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtAkTS = New System.Windows.Forms.TextBox()
        Me.TxtAepsTS = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtBkTS = New System.Windows.Forms.TextBox()
        Me.TxtBepsTS = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtCkTS = New System.Windows.Forms.TextBox()
        Me.TxtCepsTS = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtGbELS = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TpGeneral = New System.Windows.Forms.TabPage()
        Me.GbResult = New System.Windows.Forms.GroupBox()
        Me.RbtnResultDefaut = New System.Windows.Forms.RadioButton()
        Me.RbtnResultPerso = New System.Windows.Forms.RadioButton()
        Me.LblResult = New System.Windows.Forms.Label()
        Me.BtnResultModif = New System.Windows.Forms.Button()
        Me.GbDonnees = New System.Windows.Forms.GroupBox()
        Me.RbtnDatadefaut = New System.Windows.Forms.RadioButton()
        Me.RbtndataPerso = New System.Windows.Forms.RadioButton()
        Me.LblData = New System.Windows.Forms.Label()
        Me.BtnDataModif = New System.Windows.Forms.Button()
        Me.LblRedacteur = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtRedacteur = New System.Windows.Forms.TextBox()
        Me.TxtChantier = New System.Windows.Forms.TextBox()
        Me.TxtPdf = New System.Windows.Forms.TextBox()
        Me.RbtnEditeurInterne = New System.Windows.Forms.RadioButton()
        Me.RbtnWord = New System.Windows.Forms.RadioButton()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TpMateriaux.SuspendLayout()
        Me.TpGeneral.SuspendLayout()
        Me.GbResult.SuspendLayout()
        Me.GbDonnees.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnReinit
        '
        Me.BtnReinit.Location = New System.Drawing.Point(876, 386)
        Me.BtnReinit.Name = "BtnReinit"
        Me.BtnReinit.Size = New System.Drawing.Size(183, 23)
        Me.BtnReinit.TabIndex = 1
        Me.BtnReinit.Text = "Configuration par défaut"
        Me.ToolTip1.SetToolTip(Me.BtnReinit, "Attention !!!!  En cliquant sur ce bouton vous rétablissez les valeurs par défaut." &
        "")
        Me.BtnReinit.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(12, 386)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(110, 25)
        Me.BtnSauvegarde.TabIndex = 216
        Me.BtnSauvegarde.Text = "Sauvegarder"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder les données et quitter le module")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAnnuler.Location = New System.Drawing.Point(442, 386)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(110, 25)
        Me.BtnAnnuler.TabIndex = 218
        Me.BtnAnnuler.Text = "Annuler"
        Me.ToolTip1.SetToolTip(Me.BtnAnnuler, "Quitter le formulaire sans prise en compte des éventuelles modifications")
        Me.BtnAnnuler.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'TpMateriaux
        '
        Me.TpMateriaux.Controls.Add(Me.Label38)
        Me.TpMateriaux.Controls.Add(Me.Label39)
        Me.TpMateriaux.Controls.Add(Me.TxtGbELS)
        Me.TpMateriaux.Controls.Add(Me.TxtCepsTS)
        Me.TpMateriaux.Controls.Add(Me.TxtCkTS)
        Me.TpMateriaux.Controls.Add(Me.TxtBepsTS)
        Me.TpMateriaux.Controls.Add(Me.TxtBkTS)
        Me.TpMateriaux.Controls.Add(Me.TxtAepsTS)
        Me.TpMateriaux.Controls.Add(Me.TxtAkTS)
        Me.TpMateriaux.Controls.Add(Me.TxtCeps)
        Me.TpMateriaux.Controls.Add(Me.TxtCk)
        Me.TpMateriaux.Controls.Add(Me.TxtBeps)
        Me.TpMateriaux.Controls.Add(Me.TxtBk)
        Me.TpMateriaux.Controls.Add(Me.TxtAeps)
        Me.TpMateriaux.Controls.Add(Me.TxtAk)
        Me.TpMateriaux.Controls.Add(Me.TxtGsa)
        Me.TpMateriaux.Controls.Add(Me.TxtEs)
        Me.TpMateriaux.Controls.Add(Me.TxtGsd)
        Me.TpMateriaux.Controls.Add(Me.TxtMvFe)
        Me.TpMateriaux.Controls.Add(Me.TxtGbd)
        Me.TpMateriaux.Controls.Add(Me.TxtGba)
        Me.TpMateriaux.Controls.Add(Me.Label15)
        Me.TpMateriaux.Controls.Add(Me.Label37)
        Me.TpMateriaux.Controls.Add(Me.Label27)
        Me.TpMateriaux.Controls.Add(Me.Label28)
        Me.TpMateriaux.Controls.Add(Me.Label29)
        Me.TpMateriaux.Controls.Add(Me.Label30)
        Me.TpMateriaux.Controls.Add(Me.Label31)
        Me.TpMateriaux.Controls.Add(Me.Label32)
        Me.TpMateriaux.Controls.Add(Me.Label33)
        Me.TpMateriaux.Controls.Add(Me.Label34)
        Me.TpMateriaux.Controls.Add(Me.Label35)
        Me.TpMateriaux.Controls.Add(Me.Label36)
        Me.TpMateriaux.Controls.Add(Me.Label12)
        Me.TpMateriaux.Controls.Add(Me.Label24)
        Me.TpMateriaux.Controls.Add(Me.Label25)
        Me.TpMateriaux.Controls.Add(Me.Label10)
        Me.TpMateriaux.Controls.Add(Me.Label11)
        Me.TpMateriaux.Controls.Add(Me.Label9)
        Me.TpMateriaux.Controls.Add(Me.Label8)
        Me.TpMateriaux.Controls.Add(Me.Label7)
        Me.TpMateriaux.Controls.Add(Me.Label6)
        Me.TpMateriaux.Controls.Add(Me.Label5)
        Me.TpMateriaux.Controls.Add(Me.Label4)
        Me.TpMateriaux.Controls.Add(Me.Label3)
        Me.TpMateriaux.Controls.Add(Me.Label1)
        Me.TpMateriaux.Controls.Add(Me.Label2)
        Me.TpMateriaux.Controls.Add(Me.Label18)
        Me.TpMateriaux.Controls.Add(Me.Label19)
        Me.TpMateriaux.Controls.Add(Me.Label20)
        Me.TpMateriaux.Controls.Add(Me.Label21)
        Me.TpMateriaux.Controls.Add(Me.Label23)
        Me.TpMateriaux.Controls.Add(Me.Label17)
        Me.TpMateriaux.Controls.Add(Me.Label13)
        Me.TpMateriaux.Controls.Add(Me.Label14)
        Me.TpMateriaux.Location = New System.Drawing.Point(4, 22)
        Me.TpMateriaux.Name = "TpMateriaux"
        Me.TpMateriaux.Size = New System.Drawing.Size(1043, 331)
        Me.TpMateriaux.TabIndex = 5
        Me.TpMateriaux.Text = "Matériaux"
        Me.TpMateriaux.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(33, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(192, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "b - ELU situation durable ou transitoire :"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("GreekC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 23)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "g"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(15, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 15)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Béton :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(15, 149)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 15)
        Me.Label23.TabIndex = 34
        Me.Label23.Text = "Acier passifs :"
        Me.ToolTip1.SetToolTip(Me.Label23, "Pour faire la différence avec les aciers précontraints")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(109, 189)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Masse volumique :"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("GreekC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(20, 250)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 23)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "g"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(34, 258)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(170, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "s  - situation durable ou transitoire :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(89, 219)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Module d'élasticité Es :"
        '
        'TxtGba
        '
        Me.TxtGba.Location = New System.Drawing.Point(231, 72)
        Me.TxtGba.Name = "TxtGba"
        Me.TxtGba.Size = New System.Drawing.Size(66, 20)
        Me.TxtGba.TabIndex = 13
        Me.TxtGba.Text = "1,2"
        '
        'TxtGbd
        '
        Me.TxtGbd.Location = New System.Drawing.Point(231, 42)
        Me.TxtGbd.Name = "TxtGbd"
        Me.TxtGbd.Size = New System.Drawing.Size(66, 20)
        Me.TxtGbd.TabIndex = 12
        Me.TxtGbd.Text = "1.5"
        '
        'TxtMvFe
        '
        Me.TxtMvFe.Location = New System.Drawing.Point(210, 186)
        Me.TxtMvFe.Name = "TxtMvFe"
        Me.TxtMvFe.Size = New System.Drawing.Size(57, 20)
        Me.TxtMvFe.TabIndex = 35
        Me.TxtMvFe.Text = "7850"
        '
        'TxtGsd
        '
        Me.TxtGsd.Location = New System.Drawing.Point(210, 255)
        Me.TxtGsd.Name = "TxtGsd"
        Me.TxtGsd.Size = New System.Drawing.Size(57, 20)
        Me.TxtGsd.TabIndex = 38
        Me.TxtGsd.Text = "1.15"
        '
        'TxtEs
        '
        Me.TxtEs.Location = New System.Drawing.Point(210, 216)
        Me.TxtEs.Name = "TxtEs"
        Me.TxtEs.Size = New System.Drawing.Size(57, 20)
        Me.TxtEs.TabIndex = 41
        Me.TxtEs.Text = "200"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("GreekC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(61, 284)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 23)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "g"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(75, 292)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "s  - situation accidentelle :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(277, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "(Kg/m3)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(277, 219)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "(GPa)"
        '
        'TxtGsa
        '
        Me.TxtGsa.Location = New System.Drawing.Point(210, 289)
        Me.TxtGsa.Name = "TxtGsa"
        Me.TxtGsa.Size = New System.Drawing.Size(57, 20)
        Me.TxtGsa.TabIndex = 46
        Me.TxtGsa.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(358, 244)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Classe B - Ductilité k :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(657, 217)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "(%)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(557, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "εuk :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(358, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 13)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Barres et fils redressés:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(358, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Classe A - Ductilité k :"
        '
        'TxtAk
        '
        Me.TxtAk.Location = New System.Drawing.Point(474, 214)
        Me.TxtAk.Name = "TxtAk"
        Me.TxtAk.Size = New System.Drawing.Size(57, 20)
        Me.TxtAk.TabIndex = 52
        Me.TxtAk.Text = "1.05"
        '
        'TxtAeps
        '
        Me.TxtAeps.Location = New System.Drawing.Point(594, 214)
        Me.TxtAeps.Name = "TxtAeps"
        Me.TxtAeps.Size = New System.Drawing.Size(57, 20)
        Me.TxtAeps.TabIndex = 53
        Me.TxtAeps.Text = "2.5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(657, 244)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "(%)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(557, 244)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "εuk :"
        '
        'TxtBk
        '
        Me.TxtBk.Location = New System.Drawing.Point(474, 241)
        Me.TxtBk.Name = "TxtBk"
        Me.TxtBk.Size = New System.Drawing.Size(57, 20)
        Me.TxtBk.TabIndex = 56
        Me.TxtBk.Text = "1.08"
        '
        'TxtBeps
        '
        Me.TxtBeps.Location = New System.Drawing.Point(594, 241)
        Me.TxtBeps.Name = "TxtBeps"
        Me.TxtBeps.Size = New System.Drawing.Size(57, 20)
        Me.TxtBeps.TabIndex = 57
        Me.TxtBeps.Text = "5"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(358, 270)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 13)
        Me.Label25.TabIndex = 58
        Me.Label25.Text = "Classe C - Ductilité k :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(657, 270)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(21, 13)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "(%)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(557, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "εuk :"
        '
        'TxtCk
        '
        Me.TxtCk.Location = New System.Drawing.Point(474, 267)
        Me.TxtCk.Name = "TxtCk"
        Me.TxtCk.Size = New System.Drawing.Size(57, 20)
        Me.TxtCk.TabIndex = 61
        Me.TxtCk.Text = "1.15"
        '
        'TxtCeps
        '
        Me.TxtCeps.Location = New System.Drawing.Point(594, 267)
        Me.TxtCeps.Name = "TxtCeps"
        Me.TxtCeps.Size = New System.Drawing.Size(57, 20)
        Me.TxtCeps.TabIndex = 62
        Me.TxtCeps.Text = "7.5"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(707, 244)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 13)
        Me.Label36.TabIndex = 63
        Me.Label36.Text = "Classe B - Ductilité k :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(1006, 217)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 13)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "(%)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(906, 217)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 13)
        Me.Label34.TabIndex = 65
        Me.Label34.Text = "εuk :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(707, 186)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(76, 13)
        Me.Label33.TabIndex = 66
        Me.Label33.Text = "Treillis soudés:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(707, 217)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 13)
        Me.Label32.TabIndex = 67
        Me.Label32.Text = "Classe A - Ductilité k :"
        '
        'TxtAkTS
        '
        Me.TxtAkTS.Location = New System.Drawing.Point(823, 214)
        Me.TxtAkTS.Name = "TxtAkTS"
        Me.TxtAkTS.Size = New System.Drawing.Size(57, 20)
        Me.TxtAkTS.TabIndex = 68
        Me.TxtAkTS.Text = "1.05"
        '
        'TxtAepsTS
        '
        Me.TxtAepsTS.Location = New System.Drawing.Point(943, 214)
        Me.TxtAepsTS.Name = "TxtAepsTS"
        Me.TxtAepsTS.Size = New System.Drawing.Size(57, 20)
        Me.TxtAepsTS.TabIndex = 69
        Me.TxtAepsTS.Text = "2.5"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1006, 244)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 13)
        Me.Label31.TabIndex = 70
        Me.Label31.Text = "(%)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(906, 244)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 13)
        Me.Label30.TabIndex = 71
        Me.Label30.Text = "εuk :"
        '
        'TxtBkTS
        '
        Me.TxtBkTS.Location = New System.Drawing.Point(823, 241)
        Me.TxtBkTS.Name = "TxtBkTS"
        Me.TxtBkTS.Size = New System.Drawing.Size(57, 20)
        Me.TxtBkTS.TabIndex = 72
        Me.TxtBkTS.Text = "1.08"
        '
        'TxtBepsTS
        '
        Me.TxtBepsTS.Location = New System.Drawing.Point(943, 241)
        Me.TxtBepsTS.Name = "TxtBepsTS"
        Me.TxtBepsTS.Size = New System.Drawing.Size(57, 20)
        Me.TxtBepsTS.TabIndex = 73
        Me.TxtBepsTS.Text = "5"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(707, 270)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 13)
        Me.Label29.TabIndex = 74
        Me.Label29.Text = "Classe C - Ductilité k :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(1006, 270)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 13)
        Me.Label28.TabIndex = 75
        Me.Label28.Text = "(%)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(906, 270)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 13)
        Me.Label27.TabIndex = 76
        Me.Label27.Text = "εuk :"
        '
        'TxtCkTS
        '
        Me.TxtCkTS.Location = New System.Drawing.Point(823, 267)
        Me.TxtCkTS.Name = "TxtCkTS"
        Me.TxtCkTS.Size = New System.Drawing.Size(57, 20)
        Me.TxtCkTS.TabIndex = 77
        Me.TxtCkTS.Text = "1.15"
        '
        'TxtCepsTS
        '
        Me.TxtCepsTS.Location = New System.Drawing.Point(943, 267)
        Me.TxtCepsTS.Name = "TxtCepsTS"
        Me.TxtCepsTS.Size = New System.Drawing.Size(57, 20)
        Me.TxtCepsTS.TabIndex = 78
        Me.TxtCepsTS.Text = "7.5"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(74, 75)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(151, 13)
        Me.Label37.TabIndex = 79
        Me.Label37.Text = "b - ELU situation accidentelle :"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("GreekC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(57, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 23)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "g"
        '
        'TxtGbELS
        '
        Me.TxtGbELS.Location = New System.Drawing.Point(231, 108)
        Me.TxtGbELS.Name = "TxtGbELS"
        Me.TxtGbELS.Size = New System.Drawing.Size(66, 20)
        Me.TxtGbELS.TabIndex = 81
        Me.TxtGbELS.Text = "1"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(177, 111)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(48, 13)
        Me.Label39.TabIndex = 82
        Me.Label39.Text = "b - ELS :"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("GreekC", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(156, 101)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 23)
        Me.Label38.TabIndex = 83
        Me.Label38.Text = "g"
        '
        'TpGeneral
        '
        Me.TpGeneral.Controls.Add(Me.Label41)
        Me.TpGeneral.Controls.Add(Me.RbtnWord)
        Me.TpGeneral.Controls.Add(Me.RbtnEditeurInterne)
        Me.TpGeneral.Controls.Add(Me.TxtPdf)
        Me.TpGeneral.Controls.Add(Me.TxtChantier)
        Me.TpGeneral.Controls.Add(Me.TxtRedacteur)
        Me.TpGeneral.Controls.Add(Me.Label26)
        Me.TpGeneral.Controls.Add(Me.Label22)
        Me.TpGeneral.Controls.Add(Me.LblRedacteur)
        Me.TpGeneral.Controls.Add(Me.GbDonnees)
        Me.TpGeneral.Controls.Add(Me.GbResult)
        Me.TpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TpGeneral.Name = "TpGeneral"
        Me.TpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TpGeneral.Size = New System.Drawing.Size(1043, 331)
        Me.TpGeneral.TabIndex = 1
        Me.TpGeneral.Text = "Général"
        Me.TpGeneral.UseVisualStyleBackColor = True
        '
        'GbResult
        '
        Me.GbResult.Controls.Add(Me.BtnResultModif)
        Me.GbResult.Controls.Add(Me.LblResult)
        Me.GbResult.Controls.Add(Me.RbtnResultPerso)
        Me.GbResult.Controls.Add(Me.RbtnResultDefaut)
        Me.GbResult.Location = New System.Drawing.Point(9, 22)
        Me.GbResult.Name = "GbResult"
        Me.GbResult.Size = New System.Drawing.Size(516, 100)
        Me.GbResult.TabIndex = 23
        Me.GbResult.TabStop = False
        Me.GbResult.Text = "Répertoire de sauvegarde des notes de calcul:"
        '
        'RbtnResultDefaut
        '
        Me.RbtnResultDefaut.AutoSize = True
        Me.RbtnResultDefaut.Location = New System.Drawing.Point(6, 19)
        Me.RbtnResultDefaut.Name = "RbtnResultDefaut"
        Me.RbtnResultDefaut.Size = New System.Drawing.Size(233, 17)
        Me.RbtnResultDefaut.TabIndex = 0
        Me.RbtnResultDefaut.TabStop = True
        Me.RbtnResultDefaut.Text = "Répertoire par défaut - Répertoire du logiciel"
        Me.RbtnResultDefaut.UseVisualStyleBackColor = True
        '
        'RbtnResultPerso
        '
        Me.RbtnResultPerso.AutoSize = True
        Me.RbtnResultPerso.Location = New System.Drawing.Point(6, 45)
        Me.RbtnResultPerso.Name = "RbtnResultPerso"
        Me.RbtnResultPerso.Size = New System.Drawing.Size(136, 17)
        Me.RbtnResultPerso.TabIndex = 1
        Me.RbtnResultPerso.TabStop = True
        Me.RbtnResultPerso.Text = "Répertoire personnalisé"
        Me.RbtnResultPerso.UseVisualStyleBackColor = True
        '
        'LblResult
        '
        Me.LblResult.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblResult.Location = New System.Drawing.Point(6, 72)
        Me.LblResult.Name = "LblResult"
        Me.LblResult.Size = New System.Drawing.Size(504, 20)
        Me.LblResult.TabIndex = 11
        Me.LblResult.Text = "C:\users\documents\"
        '
        'BtnResultModif
        '
        Me.BtnResultModif.Location = New System.Drawing.Point(179, 42)
        Me.BtnResultModif.Name = "BtnResultModif"
        Me.BtnResultModif.Size = New System.Drawing.Size(75, 23)
        Me.BtnResultModif.TabIndex = 12
        Me.BtnResultModif.Text = "Modifier"
        Me.BtnResultModif.UseVisualStyleBackColor = True
        '
        'GbDonnees
        '
        Me.GbDonnees.Controls.Add(Me.BtnDataModif)
        Me.GbDonnees.Controls.Add(Me.LblData)
        Me.GbDonnees.Controls.Add(Me.RbtndataPerso)
        Me.GbDonnees.Controls.Add(Me.RbtnDatadefaut)
        Me.GbDonnees.Location = New System.Drawing.Point(9, 142)
        Me.GbDonnees.Name = "GbDonnees"
        Me.GbDonnees.Size = New System.Drawing.Size(516, 100)
        Me.GbDonnees.TabIndex = 24
        Me.GbDonnees.TabStop = False
        Me.GbDonnees.Text = "Répertoire de sauvegarde des fichiers de données:"
        '
        'RbtnDatadefaut
        '
        Me.RbtnDatadefaut.AutoSize = True
        Me.RbtnDatadefaut.Location = New System.Drawing.Point(6, 19)
        Me.RbtnDatadefaut.Name = "RbtnDatadefaut"
        Me.RbtnDatadefaut.Size = New System.Drawing.Size(233, 17)
        Me.RbtnDatadefaut.TabIndex = 0
        Me.RbtnDatadefaut.TabStop = True
        Me.RbtnDatadefaut.Text = "Répertoire par défaut - Répertoire du logiciel"
        Me.RbtnDatadefaut.UseVisualStyleBackColor = True
        '
        'RbtndataPerso
        '
        Me.RbtndataPerso.AutoSize = True
        Me.RbtndataPerso.Location = New System.Drawing.Point(6, 45)
        Me.RbtndataPerso.Name = "RbtndataPerso"
        Me.RbtndataPerso.Size = New System.Drawing.Size(136, 17)
        Me.RbtndataPerso.TabIndex = 1
        Me.RbtndataPerso.TabStop = True
        Me.RbtndataPerso.Text = "Répertoire personnalisé"
        Me.RbtndataPerso.UseVisualStyleBackColor = True
        '
        'LblData
        '
        Me.LblData.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblData.Location = New System.Drawing.Point(6, 72)
        Me.LblData.Name = "LblData"
        Me.LblData.Size = New System.Drawing.Size(504, 20)
        Me.LblData.TabIndex = 11
        Me.LblData.Text = "C:\users\documents\"
        '
        'BtnDataModif
        '
        Me.BtnDataModif.Location = New System.Drawing.Point(179, 42)
        Me.BtnDataModif.Name = "BtnDataModif"
        Me.BtnDataModif.Size = New System.Drawing.Size(75, 23)
        Me.BtnDataModif.TabIndex = 12
        Me.BtnDataModif.Text = "Modifier"
        Me.BtnDataModif.UseVisualStyleBackColor = True
        '
        'LblRedacteur
        '
        Me.LblRedacteur.AutoSize = True
        Me.LblRedacteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRedacteur.Location = New System.Drawing.Point(605, 22)
        Me.LblRedacteur.Name = "LblRedacteur"
        Me.LblRedacteur.Size = New System.Drawing.Size(70, 13)
        Me.LblRedacteur.TabIndex = 30
        Me.LblRedacteur.Text = "Rédacteur:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(605, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Chantier:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(605, 142)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(76, 13)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Lecteur pdf:"
        '
        'TxtRedacteur
        '
        Me.TxtRedacteur.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtRedacteur.Location = New System.Drawing.Point(608, 38)
        Me.TxtRedacteur.Name = "TxtRedacteur"
        Me.TxtRedacteur.Size = New System.Drawing.Size(415, 20)
        Me.TxtRedacteur.TabIndex = 32
        '
        'TxtChantier
        '
        Me.TxtChantier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtChantier.Location = New System.Drawing.Point(608, 84)
        Me.TxtChantier.Name = "TxtChantier"
        Me.TxtChantier.Size = New System.Drawing.Size(415, 20)
        Me.TxtChantier.TabIndex = 33
        '
        'TxtPdf
        '
        Me.TxtPdf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtPdf.Location = New System.Drawing.Point(608, 158)
        Me.TxtPdf.Name = "TxtPdf"
        Me.TxtPdf.Size = New System.Drawing.Size(415, 20)
        Me.TxtPdf.TabIndex = 35
        '
        'RbtnEditeurInterne
        '
        Me.RbtnEditeurInterne.AutoSize = True
        Me.RbtnEditeurInterne.Location = New System.Drawing.Point(608, 244)
        Me.RbtnEditeurInterne.Name = "RbtnEditeurInterne"
        Me.RbtnEditeurInterne.Size = New System.Drawing.Size(143, 17)
        Me.RbtnEditeurInterne.TabIndex = 36
        Me.RbtnEditeurInterne.TabStop = True
        Me.RbtnEditeurInterne.Text = "Editeur interne au logiciel"
        Me.RbtnEditeurInterne.UseVisualStyleBackColor = True
        '
        'RbtnWord
        '
        Me.RbtnWord.AutoSize = True
        Me.RbtnWord.Location = New System.Drawing.Point(608, 281)
        Me.RbtnWord.Name = "RbtnWord"
        Me.RbtnWord.Size = New System.Drawing.Size(215, 17)
        Me.RbtnWord.TabIndex = 37
        Me.RbtnWord.TabStop = True
        Me.RbtnWord.Text = "Word de Microsoft - Version quelconque"
        Me.RbtnWord.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(605, 213)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(362, 15)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "Choix de l'éditeur pour l'affichage de la note de calcul :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TpGeneral)
        Me.TabControl1.Controls.Add(Me.TpMateriaux)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1051, 357)
        Me.TabControl1.TabIndex = 0
        '
        'frmConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1075, 419)
        Me.Controls.Add(Me.BtnAnnuler)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnReinit)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration du logiciel"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TpMateriaux.ResumeLayout(False)
        Me.TpMateriaux.PerformLayout()
        Me.TpGeneral.ResumeLayout(False)
        Me.TpGeneral.PerformLayout()
        Me.GbResult.ResumeLayout(False)
        Me.GbResult.PerformLayout()
        Me.GbDonnees.ResumeLayout(False)
        Me.GbDonnees.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnReinit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents BtnSauvegarde As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BtnAnnuler As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents RbtnWord As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnEditeurInterne As System.Windows.Forms.RadioButton
    Friend WithEvents TxtPdf As System.Windows.Forms.TextBox
    Friend WithEvents TxtChantier As System.Windows.Forms.TextBox
    Friend WithEvents TxtRedacteur As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LblRedacteur As System.Windows.Forms.Label
    Friend WithEvents GbDonnees As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDataModif As System.Windows.Forms.Button
    Friend WithEvents LblData As System.Windows.Forms.Label
    Friend WithEvents RbtndataPerso As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnDatadefaut As System.Windows.Forms.RadioButton
    Friend WithEvents GbResult As System.Windows.Forms.GroupBox
    Friend WithEvents BtnResultModif As System.Windows.Forms.Button
    Friend WithEvents LblResult As System.Windows.Forms.Label
    Friend WithEvents RbtnResultPerso As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnResultDefaut As System.Windows.Forms.RadioButton
    Friend WithEvents TpMateriaux As System.Windows.Forms.TabPage
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TxtGbELS As System.Windows.Forms.TextBox
    Friend WithEvents TxtCepsTS As System.Windows.Forms.TextBox
    Friend WithEvents TxtCkTS As System.Windows.Forms.TextBox
    Friend WithEvents TxtBepsTS As System.Windows.Forms.TextBox
    Friend WithEvents TxtBkTS As System.Windows.Forms.TextBox
    Friend WithEvents TxtAepsTS As System.Windows.Forms.TextBox
    Friend WithEvents TxtAkTS As System.Windows.Forms.TextBox
    Friend WithEvents TxtCeps As System.Windows.Forms.TextBox
    Friend WithEvents TxtCk As System.Windows.Forms.TextBox
    Friend WithEvents TxtBeps As System.Windows.Forms.TextBox
    Friend WithEvents TxtBk As System.Windows.Forms.TextBox
    Friend WithEvents TxtAeps As System.Windows.Forms.TextBox
    Friend WithEvents TxtAk As System.Windows.Forms.TextBox
    Friend WithEvents TxtGsa As System.Windows.Forms.TextBox
    Friend WithEvents TxtEs As System.Windows.Forms.TextBox
    Friend WithEvents TxtGsd As System.Windows.Forms.TextBox
    Friend WithEvents TxtMvFe As System.Windows.Forms.TextBox
    Friend WithEvents TxtGbd As System.Windows.Forms.TextBox
    Friend WithEvents TxtGba As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
