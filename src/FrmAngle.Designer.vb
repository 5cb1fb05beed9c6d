<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAngle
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
        Me.components = New System.ComponentModel.Container
        Me.PicAzimut = New System.Windows.Forms.PictureBox
        Me.PicHauteur = New System.Windows.Forms.PictureBox
        Me.LblDistance = New System.Windows.Forms.Label
        Me.TxtDistance = New System.Windows.Forms.TextBox
        Me.LblDecalage = New System.Windows.Forms.Label
        Me.TxtDecalage = New System.Windows.Forms.TextBox
        Me.LblHauteurObstacle = New System.Windows.Forms.Label
        Me.TxtHauteur = New System.Windows.Forms.TextBox
        Me.LblAzimut = New System.Windows.Forms.Label
        Me.Lbl_Azimut = New System.Windows.Forms.Label
        Me.LblHauteur = New System.Windows.Forms.Label
        Me.Lbl_Hauteur = New System.Windows.Forms.Label
        Me.BtnCalculer = New System.Windows.Forms.Button
        Me.BtnFermer = New System.Windows.Forms.Button
        Me.Commentaire = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PicAzimut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHauteur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicAzimut
        '
        Me.PicAzimut.Image = My.Resources.Resources.azimut
        Me.PicAzimut.Location = New System.Drawing.Point(12, 12)
        Me.PicAzimut.Name = "PicAzimut"
        Me.PicAzimut.Size = New System.Drawing.Size(120, 80)
        Me.PicAzimut.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicAzimut.TabStop = False
        '
        'PicHauteur
        '
        Me.PicHauteur.Image = My.Resources.Resources.hauteur
        Me.PicHauteur.Location = New System.Drawing.Point(12, 98)
        Me.PicHauteur.Name = "PicHauteur"
        Me.PicHauteur.Size = New System.Drawing.Size(120, 80)
        Me.PicHauteur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicHauteur.TabStop = False
        '
        'LblDistance
        '
        Me.LblDistance.Location = New System.Drawing.Point(140, 12)
        Me.LblDistance.Name = "LblDistance"
        Me.LblDistance.Size = New System.Drawing.Size(130, 20)
        Me.LblDistance.Text = "Distance (m)"
        Me.LblDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDistance
        '
        Me.TxtDistance.Location = New System.Drawing.Point(276, 12)
        Me.TxtDistance.Name = "TxtDistance"
        Me.TxtDistance.Size = New System.Drawing.Size(60, 20)
        Me.TxtDistance.TabIndex = 0
        Me.TxtDistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtDistance, "Distance de l'obstacle mesurée le long de la ligne sud")
        '
        'LblDecalage
        '
        Me.LblDecalage.Location = New System.Drawing.Point(140, 38)
        Me.LblDecalage.Name = "LblDecalage"
        Me.LblDecalage.Size = New System.Drawing.Size(130, 20)
        Me.LblDecalage.Text = "Décalage latéral (m)"
        Me.LblDecalage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDecalage
        '
        Me.TxtDecalage.Location = New System.Drawing.Point(276, 38)
        Me.TxtDecalage.Name = "TxtDecalage"
        Me.TxtDecalage.Size = New System.Drawing.Size(60, 20)
        Me.TxtDecalage.TabIndex = 1
        Me.TxtDecalage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtDecalage, "Décalage latéral de l'obstacle (est négatif, ouest positif)")
        '
        'LblHauteurObstacle
        '
        Me.LblHauteurObstacle.Location = New System.Drawing.Point(140, 64)
        Me.LblHauteurObstacle.Name = "LblHauteurObstacle"
        Me.LblHauteurObstacle.Size = New System.Drawing.Size(130, 20)
        Me.LblHauteurObstacle.Text = "Hauteur de l'obstacle (m)"
        Me.LblHauteurObstacle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtHauteur
        '
        Me.TxtHauteur.Location = New System.Drawing.Point(276, 64)
        Me.TxtHauteur.Name = "TxtHauteur"
        Me.TxtHauteur.Size = New System.Drawing.Size(60, 20)
        Me.TxtHauteur.TabIndex = 2
        Me.TxtHauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtHauteur, "Hauteur de l'obstacle au-dessus de l'oeil")
        '
        'LblAzimut
        '
        Me.LblAzimut.Location = New System.Drawing.Point(140, 100)
        Me.LblAzimut.Name = "LblAzimut"
        Me.LblAzimut.Size = New System.Drawing.Size(130, 20)
        Me.LblAzimut.Text = "Azimut (°) :"
        Me.LblAzimut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Azimut
        '
        Me.Lbl_Azimut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Azimut.Location = New System.Drawing.Point(276, 100)
        Me.Lbl_Azimut.Name = "Lbl_Azimut"
        Me.Lbl_Azimut.Size = New System.Drawing.Size(60, 20)
        Me.Lbl_Azimut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblHauteur
        '
        Me.LblHauteur.Location = New System.Drawing.Point(140, 126)
        Me.LblHauteur.Name = "LblHauteur"
        Me.LblHauteur.Size = New System.Drawing.Size(130, 20)
        Me.LblHauteur.Text = "Hauteur (°) :"
        Me.LblHauteur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Hauteur
        '
        Me.Lbl_Hauteur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Hauteur.Location = New System.Drawing.Point(276, 126)
        Me.Lbl_Hauteur.Name = "Lbl_Hauteur"
        Me.Lbl_Hauteur.Size = New System.Drawing.Size(60, 20)
        Me.Lbl_Hauteur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnCalculer
        '
        Me.BtnCalculer.Image = My.Resources.Resources.Calc
        Me.BtnCalculer.Location = New System.Drawing.Point(140, 155)
        Me.BtnCalculer.Name = "BtnCalculer"
        Me.BtnCalculer.Size = New System.Drawing.Size(27, 23)
        Me.BtnCalculer.TabIndex = 3
        Me.Commentaire.SetToolTip(Me.BtnCalculer, "Calculer les angles de l'obstacle")
        Me.BtnCalculer.UseVisualStyleBackColor = True
        '
        'BtnFermer
        '
        Me.BtnFermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnFermer.Image = My.Resources.Resources.Fermer1
        Me.BtnFermer.Location = New System.Drawing.Point(309, 155)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(27, 23)
        Me.BtnFermer.TabIndex = 4
        Me.Commentaire.SetToolTip(Me.BtnFermer, "Fermer")
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'FrmAngle
        '
        Me.AcceptButton = Me.BtnCalculer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnFermer
        Me.ClientSize = New System.Drawing.Size(348, 190)
        Me.Controls.Add(Me.PicAzimut)
        Me.Controls.Add(Me.PicHauteur)
        Me.Controls.Add(Me.LblDistance)
        Me.Controls.Add(Me.TxtDistance)
        Me.Controls.Add(Me.LblDecalage)
        Me.Controls.Add(Me.TxtDecalage)
        Me.Controls.Add(Me.LblHauteurObstacle)
        Me.Controls.Add(Me.TxtHauteur)
        Me.Controls.Add(Me.LblAzimut)
        Me.Controls.Add(Me.Lbl_Azimut)
        Me.Controls.Add(Me.LblHauteur)
        Me.Controls.Add(Me.Lbl_Hauteur)
        Me.Controls.Add(Me.BtnCalculer)
        Me.Controls.Add(Me.BtnFermer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAngle"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calcul d'un angle déporté"
        CType(Me.PicAzimut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHauteur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicAzimut As System.Windows.Forms.PictureBox
    Friend WithEvents PicHauteur As System.Windows.Forms.PictureBox
    Friend WithEvents LblDistance As System.Windows.Forms.Label
    Friend WithEvents TxtDistance As System.Windows.Forms.TextBox
    Friend WithEvents LblDecalage As System.Windows.Forms.Label
    Friend WithEvents TxtDecalage As System.Windows.Forms.TextBox
    Friend WithEvents LblHauteurObstacle As System.Windows.Forms.Label
    Friend WithEvents TxtHauteur As System.Windows.Forms.TextBox
    Friend WithEvents LblAzimut As System.Windows.Forms.Label
    Friend WithEvents Lbl_Azimut As System.Windows.Forms.Label
    Friend WithEvents LblHauteur As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hauteur As System.Windows.Forms.Label
    Friend WithEvents BtnCalculer As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Commentaire As System.Windows.Forms.ToolTip
End Class
