' Declares the controls of a Windows Forms window as Friend WithEvents fields, so Handles clauses
' elsewhere in the partial class can bind event handlers to them, followed by a few private state
' fields. The DesignerGenerated attribute marks this part as maintained by the forms designer, so
' hand edits here can be overwritten.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPoteau
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Components that take an IContainer in their constructor register with it so they are
    ''' disposed together; the field stays Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control to one detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ChkbMethodeRigidite As System.Windows.Forms.CheckBox
    Friend WithEvents ChkbMethodeGeneral As System.Windows.Forms.CheckBox
    Friend WithEvents TxtNbLit As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnZero As System.Windows.Forms.Button
    Friend WithEvents BtnSauvegarde As System.Windows.Forms.Button
    Friend WithEvents BtnFichier As System.Windows.Forms.Button
    ''' <summary>
    ''' The dialogs show nothing until ShowDialog is called, and their FileName is only meaningful
    ''' after the user confirms.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Col1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col3 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A combo box column raises DataError on the grid when a cell value is not among its items.
    ''' </summary>
    Friend WithEvents C4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents CbEffMs2x As System.Windows.Forms.ComboBox
    Friend WithEvents TxtMs2x As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents GbDistribMy As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons in the same GroupBox are mutually exclusive, so the two group boxes keep the
    ''' Mx and My distribution choices independent of each other.
    ''' </summary>
    Friend WithEvents RbtnMyTriangSym As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnMyParabolique As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnMyConstant As System.Windows.Forms.RadioButton
    Friend WithEvents GbDistribMx As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnMxTriangSym As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnMxParabolique As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnMxConstant As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CbEffMu2x As System.Windows.Forms.ComboBox
    Friend WithEvents TxtMu2x As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnAide As System.Windows.Forms.Button
    Friend WithEvents RtBox As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnAffichageCourbure As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level makes these Private; the strings start as Nothing and the Integer as 0.
    ''' </summary>
    Dim note_de_calcul As String
    Dim Editeur As Integer
    Dim msgResult As String
    Dim msgData As String

End Class
