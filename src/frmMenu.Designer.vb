<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnPoteau = New System.Windows.Forms.Button()
        Me.BtnEnrobage = New System.Windows.Forms.Button()
        Me.BtnMomentResistant = New System.Windows.Forms.Button()
        Me.BtnArmatLongitud = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnArmatLongitudTe = New System.Windows.Forms.Button()
        Me.BtnFluage = New System.Windows.Forms.Button()
        Me.BtnInteraction = New System.Windows.Forms.Button()
        Me.BtnPredimPoteau = New System.Windows.Forms.Button()
        Me.BtnAncrageDroit = New System.Windows.Forms.Button()
        Me.BtnAncrageCourbe = New System.Windows.Forms.Button()
        Me.BtnFlecheNusible = New System.Windows.Forms.Button()
        Me.BtnSectionAcier = New System.Windows.Forms.Button()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnEffortMaxBarre = New System.Windows.Forms.Button()
        Me.BtnRecouvrement = New System.Windows.Forms.Button()
        Me.BtnApropos = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnConfig = New System.Windows.Forms.Button()
        Me.BtnFlexionCompRectan = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(452, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lancez le calcul de votre choix en cliquant sur l'un des boutons ci-dessous :"
        '
        'BtnPoteau
        '
        Me.BtnPoteau.Image = My.Resources.Resources.Poteau
        Me.BtnPoteau.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPoteau.Location = New System.Drawing.Point(190, 218)
        Me.BtnPoteau.Name = "BtnPoteau"
        Me.BtnPoteau.Size = New System.Drawing.Size(160, 50)
        Me.BtnPoteau.TabIndex = 2
        Me.BtnPoteau.Text = "          Vérification poteau"
        Me.ToolTip1.SetToolTip(Me.BtnPoteau, "Vérification de poteau rectangulaire")
        Me.BtnPoteau.UseVisualStyleBackColor = True
        '
        'BtnEnrobage
        '
        Me.BtnEnrobage.Location = New System.Drawing.Point(550, 157)
        Me.BtnEnrobage.Name = "BtnEnrobage"
        Me.BtnEnrobage.Size = New System.Drawing.Size(160, 50)
        Me.BtnEnrobage.TabIndex = 6
        Me.BtnEnrobage.Text = "Enrobage"
        Me.ToolTip1.SetToolTip(Me.BtnEnrobage, "Détermination de l'enrobage minimal suivant conditions Eurocode")
        Me.BtnEnrobage.UseVisualStyleBackColor = True
        '
        'BtnMomentResistant
        '
        Me.BtnMomentResistant.Location = New System.Drawing.Point(12, 335)
        Me.BtnMomentResistant.Name = "BtnMomentResistant"
        Me.BtnMomentResistant.Size = New System.Drawing.Size(160, 50)
        Me.BtnMomentResistant.TabIndex = 5
        Me.BtnMomentResistant.Text = "Calcul Moment Résistant"
        Me.ToolTip1.SetToolTip(Me.BtnMomentResistant, "Calcul du moment résistant ELU ELS de section rectangulaire sous flexion simple")
        Me.BtnMomentResistant.UseVisualStyleBackColor = True
        '
        'BtnArmatLongitud
        '
        Me.BtnArmatLongitud.Image = My.Resources.Resources.Poutre
        Me.BtnArmatLongitud.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnArmatLongitud.Location = New System.Drawing.Point(12, 157)
        Me.BtnArmatLongitud.Name = "BtnArmatLongitud"
        Me.BtnArmatLongitud.Size = New System.Drawing.Size(160, 50)
        Me.BtnArmatLongitud.TabIndex = 8
        Me.BtnArmatLongitud.Text = "Armatures flexion section rectangulaire"
        Me.BtnArmatLongitud.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnArmatLongitud, "Dimensionnement des armatures longitudinales pour poutre rectangulaire sous flexio" & _
        "n simple")
        Me.BtnArmatLongitud.UseVisualStyleBackColor = True
        '
        'BtnArmatLongitudTe
        '
        Me.BtnArmatLongitudTe.Image = CType(resources.GetObject("BtnArmatLongitudTe.Image"), System.Drawing.Image)
        Me.BtnArmatLongitudTe.Location = New System.Drawing.Point(12, 218)
        Me.BtnArmatLongitudTe.Name = "BtnArmatLongitudTe"
        Me.BtnArmatLongitudTe.Size = New System.Drawing.Size(160, 50)
        Me.BtnArmatLongitudTe.TabIndex = 7
        Me.BtnArmatLongitudTe.Text = "Armatures flexion section en Té"
        Me.BtnArmatLongitudTe.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnArmatLongitudTe, "Dimensionnement des armatures longitudinales pour poutre en Té sous flexion simpl" & _
        "e")
        Me.BtnArmatLongitudTe.UseVisualStyleBackColor = True
        '
        'BtnFluage
        '
        Me.BtnFluage.Location = New System.Drawing.Point(550, 218)
        Me.BtnFluage.Name = "BtnFluage"
        Me.BtnFluage.Size = New System.Drawing.Size(160, 50)
        Me.BtnFluage.TabIndex = 12
        Me.BtnFluage.Text = "Coefficient de fluage"
        Me.BtnFluage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnFluage, "Détermination du coefficient de fluage suivant l'annexe B de l'EC2")
        Me.BtnFluage.UseVisualStyleBackColor = True
        '
        'BtnInteraction
        '
        Me.BtnInteraction.Location = New System.Drawing.Point(190, 279)
        Me.BtnInteraction.Name = "BtnInteraction"
        Me.BtnInteraction.Size = New System.Drawing.Size(160, 50)
        Me.BtnInteraction.TabIndex = 20
        Me.BtnInteraction.Text = "Diagramme d'Interaction"
        Me.BtnInteraction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnInteraction, "Diagramme d'interaction pour section béton armé sous flexion composée plane")
        Me.BtnInteraction.UseVisualStyleBackColor = True
        '
        'BtnPredimPoteau
        '
        Me.BtnPredimPoteau.Image = My.Resources.Resources.Poteau
        Me.BtnPredimPoteau.Location = New System.Drawing.Point(190, 157)
        Me.BtnPredimPoteau.Name = "BtnPredimPoteau"
        Me.BtnPredimPoteau.Size = New System.Drawing.Size(160, 50)
        Me.BtnPredimPoteau.TabIndex = 21
        Me.BtnPredimPoteau.Text = "Prédimensionnement poteau"
        Me.BtnPredimPoteau.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnPredimPoteau, "Prédimensionnement de poteau béton armé")
        Me.BtnPredimPoteau.UseVisualStyleBackColor = True
        '
        'BtnAncrageDroit
        '
        Me.BtnAncrageDroit.Location = New System.Drawing.Point(370, 157)
        Me.BtnAncrageDroit.Name = "BtnAncrageDroit"
        Me.BtnAncrageDroit.Size = New System.Drawing.Size(160, 50)
        Me.BtnAncrageDroit.TabIndex = 22
        Me.BtnAncrageDroit.Text = "Ancrage droit"
        Me.BtnAncrageDroit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnAncrageDroit, "Dimensionnement d'ancrage droit sur appui")
        Me.BtnAncrageDroit.UseVisualStyleBackColor = True
        '
        'BtnAncrageCourbe
        '
        Me.BtnAncrageCourbe.Location = New System.Drawing.Point(370, 218)
        Me.BtnAncrageCourbe.Name = "BtnAncrageCourbe"
        Me.BtnAncrageCourbe.Size = New System.Drawing.Size(160, 50)
        Me.BtnAncrageCourbe.TabIndex = 23
        Me.BtnAncrageCourbe.Text = "Ancrage Courbe"
        Me.BtnAncrageCourbe.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnAncrageCourbe, "Dimensionnement d'ancrage courbe sur appui")
        Me.BtnAncrageCourbe.UseVisualStyleBackColor = True
        '
        'BtnFlecheNusible
        '
        Me.BtnFlecheNusible.Location = New System.Drawing.Point(552, 279)
        Me.BtnFlecheNusible.Name = "BtnFlecheNusible"
        Me.BtnFlecheNusible.Size = New System.Drawing.Size(160, 50)
        Me.BtnFlecheNusible.TabIndex = 24
        Me.BtnFlecheNusible.Text = "Flèche nuisible"
        Me.BtnFlecheNusible.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnFlecheNusible, "Calcul conventionnel des flèches nuisibles suivant les Recommandations Professionn" & _
        "elles Mars 2007")
        Me.BtnFlecheNusible.UseVisualStyleBackColor = True
        '
        'BtnSectionAcier
        '
        Me.BtnSectionAcier.Location = New System.Drawing.Point(192, 335)
        Me.BtnSectionAcier.Name = "BtnSectionAcier"
        Me.BtnSectionAcier.Size = New System.Drawing.Size(160, 50)
        Me.BtnSectionAcier.TabIndex = 25
        Me.BtnSectionAcier.Text = "Section Aciers"
        Me.BtnSectionAcier.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnSectionAcier, "Calcul des sections d'armatures composées de barres HA et/ou de TS")
        Me.BtnSectionAcier.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Image = My.Resources.Resources.Aide
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(591, 83)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(120, 31)
        Me.BtnAide.TabIndex = 26
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Cliquer pour afficher l'aide du logiciel sous format pdf")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnEffortMaxBarre
        '
        Me.BtnEffortMaxBarre.Location = New System.Drawing.Point(370, 279)
        Me.BtnEffortMaxBarre.Name = "BtnEffortMaxBarre"
        Me.BtnEffortMaxBarre.Size = New System.Drawing.Size(160, 50)
        Me.BtnEffortMaxBarre.TabIndex = 27
        Me.BtnEffortMaxBarre.Text = "Effort max. par barre HA"
        Me.BtnEffortMaxBarre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnEffortMaxBarre, "Calcul de l'effort maximal de traction que peut reprendre une barre HA")
        Me.BtnEffortMaxBarre.UseVisualStyleBackColor = True
        '
        'BtnRecouvrement
        '
        Me.BtnRecouvrement.Location = New System.Drawing.Point(370, 335)
        Me.BtnRecouvrement.Name = "BtnRecouvrement"
        Me.BtnRecouvrement.Size = New System.Drawing.Size(160, 50)
        Me.BtnRecouvrement.TabIndex = 28
        Me.BtnRecouvrement.Text = "Recouvrement"
        Me.BtnRecouvrement.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnRecouvrement, "Calcul de la longueur de recouvrement")
        Me.BtnRecouvrement.UseVisualStyleBackColor = True
        '
        'BtnApropos
        '
        Me.BtnApropos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnApropos.Location = New System.Drawing.Point(591, 9)
        Me.BtnApropos.Name = "BtnApropos"
        Me.BtnApropos.Size = New System.Drawing.Size(121, 31)
        Me.BtnApropos.TabIndex = 18
        Me.BtnApropos.Text = "A propos ..."
        Me.BtnApropos.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Monotype Corsiva", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(547, 80)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Calculette de béton armé aux Eurocodes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnConfig
        '
        Me.BtnConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConfig.Location = New System.Drawing.Point(591, 46)
        Me.BtnConfig.Name = "BtnConfig"
        Me.BtnConfig.Size = New System.Drawing.Size(120, 31)
        Me.BtnConfig.TabIndex = 19
        Me.BtnConfig.Text = "Configuration"
        Me.BtnConfig.UseVisualStyleBackColor = True
        '
        'BtnFlexionCompRectan
        '
        Me.BtnFlexionCompRectan.Image = My.Resources.Resources.Poutre
        Me.BtnFlexionCompRectan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFlexionCompRectan.Location = New System.Drawing.Point(12, 279)
        Me.BtnFlexionCompRectan.Name = "BtnFlexionCompRectan"
        Me.BtnFlexionCompRectan.Size = New System.Drawing.Size(160, 50)
        Me.BtnFlexionCompRectan.TabIndex = 29
        Me.BtnFlexionCompRectan.Text = "Flexion composée" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Armatures section rectangulaire"
        Me.BtnFlexionCompRectan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnFlexionCompRectan, "Dimensionnement des armatures longitudinales pour poutre rectangulaire sous flexio" & _
        "n composée")
        Me.BtnFlexionCompRectan.UseVisualStyleBackColor = True
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 425)
        Me.Controls.Add(Me.BtnFlexionCompRectan)
        Me.Controls.Add(Me.BtnRecouvrement)
        Me.Controls.Add(Me.BtnEffortMaxBarre)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnSectionAcier)
        Me.Controls.Add(Me.BtnFlecheNusible)
        Me.Controls.Add(Me.BtnAncrageCourbe)
        Me.Controls.Add(Me.BtnAncrageDroit)
        Me.Controls.Add(Me.BtnPredimPoteau)
        Me.Controls.Add(Me.BtnInteraction)
        Me.Controls.Add(Me.BtnConfig)
        Me.Controls.Add(Me.BtnApropos)
        Me.Controls.Add(Me.BtnFluage)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnArmatLongitud)
        Me.Controls.Add(Me.BtnArmatLongitudTe)
        Me.Controls.Add(Me.BtnEnrobage)
        Me.Controls.Add(Me.BtnMomentResistant)
        Me.Controls.Add(Me.BtnPoteau)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculette Béton Armé"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnPoteau As Button
    Friend WithEvents BtnEnrobage As Button
    Friend WithEvents BtnMomentResistant As Button
    Friend WithEvents BtnArmatLongitud As Button
    Friend WithEvents BtnArmatLongitudTe As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents BtnApropos As Button
    Friend WithEvents BtnConfig As Button
    Friend WithEvents BtnFluage As Button
    Friend WithEvents BtnInteraction As Button
    Friend WithEvents BtnPredimPoteau As Button
    Friend WithEvents BtnAncrageDroit As Button
    Friend WithEvents BtnAncrageCourbe As Button
    Friend WithEvents BtnFlecheNusible As Button
    Friend WithEvents BtnSectionAcier As Button
    Friend WithEvents BtnAide As Button
    Friend WithEvents BtnEffortMaxBarre As Button
    Friend WithEvents BtnRecouvrement As Button
    Friend WithEvents BtnFlexionCompRectan As Button
End Class
