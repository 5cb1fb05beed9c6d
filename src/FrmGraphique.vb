' Declares the controls of a Windows Forms window and the drawing state it works with. The
' controls are month text boxes and labels, two track bars, latitude, conversion and day panels,
' buttons, a search box and a progress bar. The fields hold margins, coordinates, sizes and an
' angle that the form's other members share. Table starts as Nothing, the numeric fields start at
' zero and Jour starts at False. The constructor runs InitializeComponent before any other code
' can reach the controls, and Dispose releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGraphique
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and assigning a
    ''' different control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents TxtMois7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMois6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMois5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMois4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtMois3 As System.Windows.Forms.TextBox
    Friend WithEvents LblMois12 As System.Windows.Forms.Label
    Friend WithEvents LblMois11 As System.Windows.Forms.Label
    Friend WithEvents LblMois10 As System.Windows.Forms.Label
    Friend WithEvents LblMois9 As System.Windows.Forms.Label
    Friend WithEvents LblMois8 As System.Windows.Forms.Label
    Friend WithEvents LblMois7 As System.Windows.Forms.Label
    Friend WithEvents LblMois6 As System.Windows.Forms.Label
    Friend WithEvents LblMois5 As System.Windows.Forms.Label
    Friend WithEvents LblMois4 As System.Windows.Forms.Label
    Friend WithEvents LblMois3 As System.Windows.Forms.Label
    Friend WithEvents LblMois2 As System.Windows.Forms.Label
    Friend WithEvents TxtMois2 As System.Windows.Forms.TextBox
    Friend WithEvents GlissiereLatitude As System.Windows.Forms.TrackBar
    Friend WithEvents GlissiereAngle As System.Windows.Forms.TrackBar
    Friend WithEvents LblEpaisseur As System.Windows.Forms.Label
    Friend WithEvents TxtEpaisseur As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Azimut As System.Windows.Forms.Label
    Friend WithEvents LblHauteur As System.Windows.Forms.Label
    Friend WithEvents LblAzimut As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hauteur As System.Windows.Forms.Label
    Friend WithEvents BtnQuitter As System.Windows.Forms.Button
    Friend WithEvents GrpLatitude As System.Windows.Forms.Panel
    Friend WithEvents BtnLatitude As System.Windows.Forms.Button
    Friend WithEvents LblNomVille As System.Windows.Forms.Label
    Friend WithEvents TxtRecherche As System.Windows.Forms.TextBox
    Friend WithEvents BarreProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OptVille2 As System.Windows.Forms.RadioButton
    Friend WithEvents OptVille1 As System.Windows.Forms.RadioButton
    Friend WithEvents CadreJours As System.Windows.Forms.Panel
    Friend WithEvents BtnJours_OK As System.Windows.Forms.Button
    Friend WithEvents LblDegres As System.Windows.Forms.Label
    Friend WithEvents BtnConversion As System.Windows.Forms.Button
    Friend WithEvents TxtConversion1 As System.Windows.Forms.TextBox
    Friend WithEvents GrpConversion As System.Windows.Forms.Panel
    Friend WithEvents TxtConversion2 As System.Windows.Forms.TextBox
    Friend WithEvents LblConversion2 As System.Windows.Forms.Label
    Friend WithEvents LblConversion1 As System.Windows.Forms.Label
    Friend WithEvents BtnConversion_OK As System.Windows.Forms.Button
    Friend WithEvents BtnAngle As System.Windows.Forms.Button

    ''' <summary>
    ''' Class-level Dim fields are Private, so this table and every value below can be reached only
    ''' from code inside FrmGraphique's partial class parts.
    ''' </summary>
    Dim Table As DataTable

    Dim Marge_H As Integer
    Dim Marge_B As Integer
    Dim Marge_G As Integer
    Dim Marge_D As Integer

    Dim Y As Single
    Dim X As Single

    Dim R_X As Single
    Dim R_Y As Single

    Dim X1 As Single
    Dim Y1 As Single

    Dim Position_Y As Single
    Dim Position_X As Single

    Dim Angle As Integer


    Dim Largeur As Single
    Dim Hauteur As Single

    Dim L_Texte As Single
    Dim H_Texte As Single

    Dim Jour As Boolean

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor and over Dispose as
    ''' non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when releasing the components throws, so
        ' the base form still releases its own resources.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched, and components is tested because it may never have been
            ' assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
