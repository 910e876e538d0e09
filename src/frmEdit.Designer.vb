Namespace Global.Editeur
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmEdit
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
            Me.Rtb1 = New System.Windows.Forms.RichTextBox()
            Me.SuspendLayout()
            '
            'Rtb1
            '
            Me.Rtb1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Rtb1.Location = New System.Drawing.Point(0, 0)
            Me.Rtb1.Name = "Rtb1"
            Me.Rtb1.Size = New System.Drawing.Size(835, 679)
            Me.Rtb1.TabIndex = 0
            '
            'frmEdit
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(835, 679)
            Me.Controls.Add(Me.Rtb1)
            Me.Name = "frmEdit"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Note de calcul"
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents Rtb1 As System.Windows.Forms.RichTextBox
    End Class
End Namespace
