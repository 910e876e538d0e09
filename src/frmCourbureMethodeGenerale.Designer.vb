<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCourbureMethodeGenerale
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
        Me.PbCourbure = New System.Windows.Forms.PictureBox()
        CType(Me.PbCourbure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbCourbure
        '
        Me.PbCourbure.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbCourbure.BackColor = System.Drawing.Color.White
        Me.PbCourbure.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PbCourbure.Location = New System.Drawing.Point(12, 12)
        Me.PbCourbure.Name = "PbCourbure"
        Me.PbCourbure.Size = New System.Drawing.Size(1054, 723)
        Me.PbCourbure.TabIndex = 0
        Me.PbCourbure.TabStop = False
        '
        'frmCourbureMethodeGenerale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1078, 749)
        Me.Controls.Add(Me.PbCourbure)
        Me.Name = "frmCourbureMethodeGenerale"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recherche d'équilibre Courbures/Excentricités par la Methode Generale"
        CType(Me.PbCourbure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PbCourbure As System.Windows.Forms.PictureBox
End Class
