<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSectionAcier
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LblNb = New System.Windows.Forms.Label()
        Me.LblDiam = New System.Windows.Forms.Label()
        Me.LblSection = New System.Windows.Forms.Label()
        Me.TxtNbHA1 = New System.Windows.Forms.TextBox()
        Me.TxtDiamHA1 = New System.Windows.Forms.TextBox()
        Me.LblSectionHA1 = New System.Windows.Forms.Label()
        Me.TxtNbHA2 = New System.Windows.Forms.TextBox()
        Me.TxtDiamHA2 = New System.Windows.Forms.TextBox()
        Me.LblSectionHA2 = New System.Windows.Forms.Label()
        Me.TxtNbHA3 = New System.Windows.Forms.TextBox()
        Me.TxtDiamHA3 = New System.Windows.Forms.TextBox()
        Me.LblSectionHA3 = New System.Windows.Forms.Label()
        Me.TxtNbHA4 = New System.Windows.Forms.TextBox()
        Me.TxtDiamHA4 = New System.Windows.Forms.TextBox()
        Me.LblSectionHA4 = New System.Windows.Forms.Label()
        Me.LblDiamTS = New System.Windows.Forms.Label()
        Me.LblEspTS = New System.Windows.Forms.Label()
        Me.LblSectionTSTitre = New System.Windows.Forms.Label()
        Me.TxtDiamTS = New System.Windows.Forms.TextBox()
        Me.TxtEspTS = New System.Windows.Forms.TextBox()
        Me.LblSectionTS = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblNb
        '
        Me.LblNb.Location = New System.Drawing.Point(20, 15)
        Me.LblNb.Name = "LblNb"
        Me.LblNb.Size = New System.Drawing.Size(80, 15)
        Me.LblNb.TabIndex = 0
        Me.LblNb.Text = "Nb barres"
        '
        'LblDiam
        '
        Me.LblDiam.Location = New System.Drawing.Point(110, 15)
        Me.LblDiam.Name = "LblDiam"
        Me.LblDiam.Size = New System.Drawing.Size(80, 15)
        Me.LblDiam.TabIndex = 1
        Me.LblDiam.Text = "Ø HA (mm)"
        '
        'LblSection
        '
        Me.LblSection.Location = New System.Drawing.Point(200, 15)
        Me.LblSection.Name = "LblSection"
        Me.LblSection.Size = New System.Drawing.Size(120, 15)
        Me.LblSection.TabIndex = 2
        Me.LblSection.Text = "Section (cm²)"
        '
        'TxtNbHA1
        '
        Me.TxtNbHA1.Location = New System.Drawing.Point(20, 35)
        Me.TxtNbHA1.Name = "TxtNbHA1"
        Me.TxtNbHA1.Size = New System.Drawing.Size(80, 20)
        Me.TxtNbHA1.TabIndex = 3
        '
        'TxtDiamHA1
        '
        Me.TxtDiamHA1.Location = New System.Drawing.Point(110, 35)
        Me.TxtDiamHA1.Name = "TxtDiamHA1"
        Me.TxtDiamHA1.Size = New System.Drawing.Size(80, 20)
        Me.TxtDiamHA1.TabIndex = 4
        '
        'LblSectionHA1
        '
        Me.LblSectionHA1.Location = New System.Drawing.Point(200, 38)
        Me.LblSectionHA1.Name = "LblSectionHA1"
        Me.LblSectionHA1.Size = New System.Drawing.Size(120, 15)
        Me.LblSectionHA1.TabIndex = 5
        '
        'TxtNbHA2
        '
        Me.TxtNbHA2.Location = New System.Drawing.Point(20, 63)
        Me.TxtNbHA2.Name = "TxtNbHA2"
        Me.TxtNbHA2.Size = New System.Drawing.Size(80, 20)
        Me.TxtNbHA2.TabIndex = 6
        '
        'TxtDiamHA2
        '
        Me.TxtDiamHA2.Location = New System.Drawing.Point(110, 63)
        Me.TxtDiamHA2.Name = "TxtDiamHA2"
        Me.TxtDiamHA2.Size = New System.Drawing.Size(80, 20)
        Me.TxtDiamHA2.TabIndex = 7
        '
        'LblSectionHA2
        '
        Me.LblSectionHA2.Location = New System.Drawing.Point(200, 66)
        Me.LblSectionHA2.Name = "LblSectionHA2"
        Me.LblSectionHA2.Size = New System.Drawing.Size(120, 15)
        Me.LblSectionHA2.TabIndex = 8
        '
        'TxtNbHA3
        '
        Me.TxtNbHA3.Location = New System.Drawing.Point(20, 91)
        Me.TxtNbHA3.Name = "TxtNbHA3"
        Me.TxtNbHA3.Size = New System.Drawing.Size(80, 20)
        Me.TxtNbHA3.TabIndex = 9
        '
        'TxtDiamHA3
        '
        Me.TxtDiamHA3.Location = New System.Drawing.Point(110, 91)
        Me.TxtDiamHA3.Name = "TxtDiamHA3"
        Me.TxtDiamHA3.Size = New System.Drawing.Size(80, 20)
        Me.TxtDiamHA3.TabIndex = 10
        '
        'LblSectionHA3
        '
        Me.LblSectionHA3.Location = New System.Drawing.Point(200, 94)
        Me.LblSectionHA3.Name = "LblSectionHA3"
        Me.LblSectionHA3.Size = New System.Drawing.Size(120, 15)
        Me.LblSectionHA3.TabIndex = 11
        '
        'TxtNbHA4
        '
        Me.TxtNbHA4.Location = New System.Drawing.Point(20, 119)
        Me.TxtNbHA4.Name = "TxtNbHA4"
        Me.TxtNbHA4.Size = New System.Drawing.Size(80, 20)
        Me.TxtNbHA4.TabIndex = 12
        '
        'TxtDiamHA4
        '
        Me.TxtDiamHA4.Location = New System.Drawing.Point(110, 119)
        Me.TxtDiamHA4.Name = "TxtDiamHA4"
        Me.TxtDiamHA4.Size = New System.Drawing.Size(80, 20)
        Me.TxtDiamHA4.TabIndex = 13
        '
        'LblSectionHA4
        '
        Me.LblSectionHA4.Location = New System.Drawing.Point(200, 122)
        Me.LblSectionHA4.Name = "LblSectionHA4"
        Me.LblSectionHA4.Size = New System.Drawing.Size(120, 15)
        Me.LblSectionHA4.TabIndex = 14
        '
        'LblDiamTS
        '
        Me.LblDiamTS.Location = New System.Drawing.Point(20, 160)
        Me.LblDiamTS.Name = "LblDiamTS"
        Me.LblDiamTS.Size = New System.Drawing.Size(80, 15)
        Me.LblDiamTS.TabIndex = 15
        Me.LblDiamTS.Text = "Ø TS (mm)"
        '
        'LblEspTS
        '
        Me.LblEspTS.Location = New System.Drawing.Point(110, 160)
        Me.LblEspTS.Name = "LblEspTS"
        Me.LblEspTS.Size = New System.Drawing.Size(80, 15)
        Me.LblEspTS.TabIndex = 16
        Me.LblEspTS.Text = "Esp. (cm)"
        '
        'LblSectionTSTitre
        '
        Me.LblSectionTSTitre.Location = New System.Drawing.Point(200, 160)
        Me.LblSectionTSTitre.Name = "LblSectionTSTitre"
        Me.LblSectionTSTitre.Size = New System.Drawing.Size(120, 15)
        Me.LblSectionTSTitre.TabIndex = 17
        Me.LblSectionTSTitre.Text = "Section (cm²/m)"
        '
        'TxtDiamTS
        '
        Me.TxtDiamTS.Location = New System.Drawing.Point(20, 180)
        Me.TxtDiamTS.Name = "TxtDiamTS"
        Me.TxtDiamTS.Size = New System.Drawing.Size(80, 20)
        Me.TxtDiamTS.TabIndex = 18
        '
        'TxtEspTS
        '
        Me.TxtEspTS.Location = New System.Drawing.Point(110, 180)
        Me.TxtEspTS.Name = "TxtEspTS"
        Me.TxtEspTS.Size = New System.Drawing.Size(80, 20)
        Me.TxtEspTS.TabIndex = 19
        '
        'LblSectionTS
        '
        Me.LblSectionTS.Location = New System.Drawing.Point(200, 183)
        Me.LblSectionTS.Name = "LblSectionTS"
        Me.LblSectionTS.Size = New System.Drawing.Size(120, 15)
        Me.LblSectionTS.TabIndex = 20
        '
        'LblTotal
        '
        Me.LblTotal.Location = New System.Drawing.Point(20, 225)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(300, 15)
        Me.LblTotal.TabIndex = 21
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Location = New System.Drawing.Point(20, 255)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(110, 25)
        Me.BtnCalcul.TabIndex = 22
        Me.BtnCalcul.Text = "Calcul"
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'frmSectionAcier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 295)
        Me.Controls.Add(Me.LblNb)
        Me.Controls.Add(Me.LblDiam)
        Me.Controls.Add(Me.LblSection)
        Me.Controls.Add(Me.TxtNbHA1)
        Me.Controls.Add(Me.TxtDiamHA1)
        Me.Controls.Add(Me.LblSectionHA1)
        Me.Controls.Add(Me.TxtNbHA2)
        Me.Controls.Add(Me.TxtDiamHA2)
        Me.Controls.Add(Me.LblSectionHA2)
        Me.Controls.Add(Me.TxtNbHA3)
        Me.Controls.Add(Me.TxtDiamHA3)
        Me.Controls.Add(Me.LblSectionHA3)
        Me.Controls.Add(Me.TxtNbHA4)
        Me.Controls.Add(Me.TxtDiamHA4)
        Me.Controls.Add(Me.LblSectionHA4)
        Me.Controls.Add(Me.LblDiamTS)
        Me.Controls.Add(Me.LblEspTS)
        Me.Controls.Add(Me.LblSectionTSTitre)
        Me.Controls.Add(Me.TxtDiamTS)
        Me.Controls.Add(Me.TxtEspTS)
        Me.Controls.Add(Me.LblSectionTS)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.BtnCalcul)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSectionAcier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Section Aciers"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblNb As Label
    Friend WithEvents LblDiam As Label
    Friend WithEvents LblSection As Label
    Friend WithEvents TxtNbHA1 As TextBox
    Friend WithEvents TxtDiamHA1 As TextBox
    Friend WithEvents LblSectionHA1 As Label
    Friend WithEvents TxtNbHA2 As TextBox
    Friend WithEvents TxtDiamHA2 As TextBox
    Friend WithEvents LblSectionHA2 As Label
    Friend WithEvents TxtNbHA3 As TextBox
    Friend WithEvents TxtDiamHA3 As TextBox
    Friend WithEvents LblSectionHA3 As Label
    Friend WithEvents TxtNbHA4 As TextBox
    Friend WithEvents TxtDiamHA4 As TextBox
    Friend WithEvents LblSectionHA4 As Label
    Friend WithEvents LblDiamTS As Label
    Friend WithEvents LblEspTS As Label
    Friend WithEvents LblSectionTSTitre As Label
    Friend WithEvents TxtDiamTS As TextBox
    Friend WithEvents TxtEspTS As TextBox
    Friend WithEvents LblSectionTS As Label
    Friend WithEvents LblTotal As Label
    Friend WithEvents BtnCalcul As Button
    Friend WithEvents EP1 As ErrorProvider
End Class
