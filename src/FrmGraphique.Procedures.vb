Partial Public Class FrmGraphique
  Inherits System.Windows.Forms.Form

#Region "Variables et procédures"

  ''' <summary>
  ''' Each row of Tbl is sorted on its own, smallest first, by the integer before the first ":". An
  ''' entry without ":", or with no number before it, counts as 0, and two entries that both count as
  ''' 0 are never swapped.
  ''' </summary>
  Public Sub Tri(ByRef Tbl(,) As String)

    Dim I, J, K, P As Integer
    Dim Ca As String
    Dim A1, A2 As Single

    For I = 0 To Tbl.GetLength(0) - 1
      For J = 0 To Tbl.GetLength(1) - 1
        ' Position J is compared with every later K and swapped when its key is larger, so after
        ' the inner loop it holds the smallest key.
        For K = J To Tbl.GetLength(1) - 1
          'Pour éviter que l'instruction provoque une erreur lors de la conversion car le 1er caractère serait avant les 2 points..
          On Error Resume Next
          A1 = 0 : A2 = 0
          P = InStr(Tbl(I, J), ":")
          If P <> 0 Then A1 = CInt(Mid(Tbl(I, J), 1, P - 1)) Else A1 = 0
          P = InStr(Tbl(I, K), ":")
          If P <> 0 Then A2 = CInt(Mid(Tbl(I, K), 1, P - 1)) Else A2 = 0
          If A1 = 0 And A2 = 0 Then
          ElseIf A1 > A2 Then
            Ca = Tbl(I, J)
            Tbl(I, J) = Tbl(I, K)
            Tbl(I, K) = Ca
          End If
        Next
      Next
    Next
  End Sub

#End Region

#Region "Procédures publiques"

  Public Sub Legende(ByVal TblMois() As String, ByVal TblPenCourbes() As Pen, ByVal e As Graphics, ByVal Hauteur As Single, ByVal Marge_H As Single, ByVal Marge_G As Single)

    Dim PoliceLegende As New Font("Vernada", 10, FontStyle.Bold)
    Dim I, J, Q As Integer
    Dim Temp, Y, X, X1, Hauteur_Rect, Largeur_Rect As Single
    Dim Rect As Rectangle
    Dim Longueur_Legende As Integer = 30

    ' Item 8 sets the row height and column width for every entry, so TblMois needs at least nine
    ' items. TblPenCourbes needs one pen per item.
    Hauteur_Rect = e.MeasureString(TblMois(8), PoliceLegende).Height
    Largeur_Rect = e.MeasureString(TblMois(8), PoliceLegende).Width + 50

    ' The box is 500 wide and 3.1 rows high to hold the three rows.
    Rect = New Rectangle(Marge_G, Hauteur + Marge_H + 40, 500, Hauteur_Rect * 3.1)

    e.DrawRectangle(Pens.Black, Rect)

    J = 0
    Q = 0

    For I = 0 To TblMois.Length - 1

      If J > 2 Then
        J = 0
        Q += 1
      End If

      X1 = 10 + Marge_G + Largeur_Rect * Q
      X = X1 + Longueur_Legende
      ' The sample line sits at mid-height of the row, while the text below is drawn from the top
      ' of the row.
      Y = Hauteur + Marge_H + 40 + Hauteur_Rect * J + Hauteur_Rect / 2
      Temp = Y
      e.DrawLine(TblPenCourbes(I), X1, Y, X, Temp)
      Temp -= Hauteur_Rect / 2
      e.DrawString(TblMois(I), PoliceLegende, Brushes.Black, X, Temp)

      J += 1

    Next

    PoliceLegende.Dispose()

  End Sub

  '''<summary>Cette fonction recherche les valeurs d'azimut fournis par le masque, elle détermine ensuite le signe des ordonnées en fonction de Y1
  '''si =0 alors la droite va en direction du haut de la courbe (Y = le point supérieur présent à l'écran donc inférieur sémantiquement)
  '''si >0 alors la droite va en direction du bas de la courbe (Y = point inférieur à l'écran donc supérieur sémantiquement)</summary>
  Public Sub Masques(ByVal e As System.Drawing.Graphics, ByVal LargeurPage As Single, ByVal HauteurPage As Single)

    Dim Coef_X, Coef_Y As Single
    Dim Q, I As Integer
    ' When there are no data rows, this single point (0, 0) is all that Masques draws.
    Dim TblAngleHauteur(,) As Single = {{0}, {0}}
    Dim TopCompteur As Integer

    AnglesMasques(TblAngleHauteur)
    Q = TblAngleHauteur.GetLength(1) - 1

    For I = 0 To Q

      'Calculer la position en X de la position de l'angle
      X1 = (Angle / 2 + TblAngleHauteur(0, I)) * R_X + Marge_G

      ' The last point is paired with itself, so its segment has zero width and gets no hatching.
      X = (Angle / 2 + TblAngleHauteur(0, IIf(I + 1 > Q, I, I + 1))) * R_X + Marge_G

      'Calculer la position en Y de la position de la hauteur (Jeux d'ombre depuis le bas)
      Y1 = Hauteur - Math.Abs(TblAngleHauteur(1, I) * R_Y) + Marge_H
      Y = Hauteur - Math.Abs(TblAngleHauteur(1, IIf(I + 1 > Q, I, I + 1)) * R_Y) + Marge_H

      'Recherche du coefficient directeur de la droite
      Coef_X = X - X1
      ' Coef_Y is positive when the second point is higher, because screen Y grows downward.
      Coef_Y = Y1 - Y

      ' The hatching is vertical, every 5 pixels, from the chart bottom up to the segment, and
      ' stays inside the chart width. When Coef_X is 0 the loop does not run, so the slope is
      ' never divided by zero here.
      For TopCompteur = 1 To CInt(Coef_X) Step 5
        If X1 + TopCompteur >= Marge_G And X1 + TopCompteur <= Marge_G + Largeur Then _
           e.DrawLine(Pens.Black, X1 + TopCompteur, Hauteur + Marge_H, X1 + TopCompteur, Y1 - (TopCompteur * (Coef_Y / Coef_X)))
      Next

      ' The left end is moved to the left edge along the segment: Y1 becomes Y1 − (Marge_G − X1) ×
      ' Coef_Y / Coef_X.
      If X1 <= Marge_G Then
        Y1 = Y + Coef_Y - ((Coef_X - (X - Marge_G)) * (Coef_Y / Coef_X))
        X1 = Marge_G
      End If

      ' The right end is pulled back to the right edge of the chart.
      If X >= Marge_G + Largeur Then
        Y = Y1 + Coef_Y - (Coef_Y + ((Coef_X - (X - (Marge_G + Largeur))) * (Coef_Y / Coef_X)))
        X = Marge_G + Largeur
      End If

      ' The outline is drawn only when both ends lie within the chart width.
      If X1 >= Marge_G And X1 <= (Marge_G + Largeur) And X >= Marge_G And X <= (Marge_G + Largeur) Then
        e.DrawLine(Pens.Red, X1, Y1, X, Y)
      End If

    Next

  End Sub

  '''<summary>Cette procédure recherche les azimuts et hauteurs d'un masque dans le datagridview</summary>
  '''<param name="Tbl">Tableau contenant les résultats</param>
  Public Sub AnglesMasques(ByRef Tbl(,) As Single)
    Dim I As Integer
    ' A cell that CSng cannot convert ends the read; the points already read are kept, the row that
    ' failed is dropped.
    Try
      With GrilleMasque
        ' The last grid row is never read. In a DataGridView that lets users add rows, that row is
        ' the empty entry row.
        For I = 0 To .Rows.Count - 2
          ' ReDim Preserve can grow only the last dimension, so points run along the second index:
          ' Tbl(0, I) holds the azimuth and Tbl(1, I) the height.
          ReDim Preserve Tbl(1, I)
          Tbl(0, I) = CSng(.Rows(I).Cells(0).Value)
          Tbl(1, I) = CSng(.Rows(I).Cells(1).Value)
        Next
      End With

    Catch ex As Exception
      If I > 0 Then ReDim Preserve Tbl(1, I - 1)
    End Try
  End Sub

  '''<summary>Cette fonction permet de contrôler la grille contenant les azimut-hauteur</summary>
  '''<param name="ValeurRetour">Message de retour à afficher à l'utilisateur.</param>
  Public Function ControleGrilleAngle(ByRef ValeurRetour As String) As Boolean

    Dim I As Integer

    Try

      With GrilleMasque
        For I = 0 To .Rows.Count - 2

          'Tests sur valeur vide

          If .Rows(I).Cells(0).Value = "" Or .Rows(I).Cells(0).Value Is Nothing Then
            ValeurRetour = "La cellule située à la ligne " & I + 1 & " de la colonne des azimuts est vide !"
            ' The Catch below traps Err.Raise, so the function returns False with ValeurRetour
            ' holding the message.
            Err.Raise(vbObjectError + 1000)
          End If

          If .Rows(I).Cells(1).Value = "" Or .Rows(I).Cells(1).Value Is Nothing Then
            ValeurRetour = "La cellule située à la ligne " & I + 1 & " de la colonne des hauteurs est vide !"
            Err.Raise(vbObjectError + 1000)
          End If

          'Tests sur valeurs entrées

          If .Rows(I).Cells(0).Value < -180 Or .Rows(I).Cells(0).Value > 180 Then
            ValeurRetour = "La cellule située à la ligne " & I + 1 & " de la colonne des azimuts est inférieure à -180° ou supérieure à 180° !" & vbNewLine & _
                           "Valeur entrée : " & .Rows(I).Cells(0).Value
            Err.Raise(vbObjectError + 1000)
          End If

          If .Rows(I).Cells(1).Value < 0 Or .Rows(I).Cells(1).Value > 90 Then
            ValeurRetour = "La cellule située à la ligne " & I + 1 & " des hauteurs est inférieure à 0° ou supérieure à 90° !" & vbNewLine & _
                           "Valeur entrée : " & .Rows(I).Cells(1).Value
            Err.Raise(vbObjectError + 1000)
          End If

          'Tests sur la logique des valeurs entrées

          If I < .Rows.Count - 2 Then
            ' Azimuths must not decrease from one row to the next, because Masques draws each
            ' segment from left to right. Equal values are accepted.
            If CSng(.Rows(I + 1).Cells(0).Value) < CSng(.Rows(I).Cells(0).Value) Then
              ValeurRetour = "La progrssion des azimuts n'est pas croissante, vérifier les valeurs entrées !" & vbNewLine & _
                             "Valeur entrée à la ligne " & I + 2 & " : " & .Rows(I + 1).Cells(0).Value & vbNewLine & _
                             "Valeur entrée à la ligne " & I + 1 & " : " & .Rows(I).Cells(0).Value
              Err.Raise(vbObjectError + 1000)
            End If
          End If

        Next
      End With

      ControleGrilleAngle = True

    Catch ex As Exception
      ' A cell that holds text fails in the comparisons above, before any message is set.
      If TypeOf ex Is InvalidCastException Then ValeurRetour = "La cellule doit contenir une valeur et celle-ci ne peut être que numérique !"
      ControleGrilleAngle = False
    End Try
  End Function

  '''<summary>Cette fonction permet de controler la cohérence des valeurs indiquant les mois pour les jours saisis</summary>
  '''<param name="ValeurRetour">Retour de la chaine indiquant la source de l'error.</param>
  Public Function ControleJours(ByRef ValeurRetour As String) As Boolean

    Dim I As Integer
    Dim Mois() As String = {"janvier", "février", "mars", "avril", "mai", "juin", "juillet", "août", "septembre", "octobre", "novembre", "décembre"}

    Try
      With GrpMois
        For I = 1 To .Controls.Count - 1

          ' Only controls whose names start with "Txt" are checked; other controls in the panel
          ' are passed over.
          If Strings.Left(.Controls(I).Name, 3) = "Txt" Then

            Select Case .Controls(I).Name
              Case "TxtMois1", "TxtMois3", "TxtMois5", "TxtMois7", "TxtMois8", "TxtMois10", "TxtMois12"
                If CDbl(.Controls(I).Text) < 1 Or CDbl(.Controls(I).Text) > 31 Then
                  ' The month number is the text after "TxtMois": "TxtMois10" gives 10, and so
                  ' Mois(9), "octobre".
                  ValeurRetour = "Le mois de " & Mois(CDbl(Mid(.Controls(I).Name, 8, Len(.Controls(I).Name) - 7)) - 1) & " doit être situé entre 1 et 31 !"
                  BoiteErreur.SetError(.Controls(I), ValeurRetour)
                  Err.Raise(vbObjectError + 1000)
                End If
              Case "TxtMois4", "TxtMois6", "TxtMois9", "TxtMois11"
                If CDbl(GrpMois.Controls(I).Text) < 1 Or CDbl(GrpMois.Controls(I).Text) > 30 Then
                  ValeurRetour = "Le mois de " & Mois(CDbl(Mid(.Controls(I).Name, 8, Len(.Controls(I).Name) - 7)) - 1) & " doit être situé entre 1 et 30 !"
                  BoiteErreur.SetError(.Controls(I), ValeurRetour)
                  Err.Raise(vbObjectError + 1000)
                End If
              Case "TxtMois2"
                ' February stops at 28, so day 29 is refused in every year.
                If CDbl(GrpMois.Controls(I).Text) < 1 Or CDbl(GrpMois.Controls(I).Text) > 28 Then
                  ValeurRetour = "Le mois de février doit être situé entre 1 et 28 !"
                  BoiteErreur.SetError(.Controls(I), ValeurRetour)
                  Err.Raise(vbObjectError + 1000)
                End If
            End Select

          End If

        Next
      End With

      ControleJours = True

    Catch ex As Exception
      ' Text that CDbl cannot read also ends up here, returning False with ValeurRetour unchanged.
      ControleJours = False
    End Try
  End Function

  Public Sub Imprimer(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

    'Determination de la largeur et hauteur de la zone imprimable de la page
    Dim LargeurPage As Single = ImpDocument.PrinterSettings.DefaultPageSettings.PrintableArea.Width
    Dim HauteurPage As Single = ImpDocument.PrinterSettings.DefaultPageSettings.PrintableArea.Height

    ' The longer side is always used as the width, so the chart prints in landscape. For example,
    ' an 827 × 1169 area becomes 1169 wide and 827 high.
    If LargeurPage < HauteurPage Then
      LargeurPage = ImpDocument.PrinterSettings.DefaultPageSettings.PrintableArea.Height
      HauteurPage = ImpDocument.PrinterSettings.DefaultPageSettings.PrintableArea.Width
    End If

    ' Mono leaves PrintableArea empty: the page stands in for it. A preview draws on an image of the
    ' page (portrait under Mono). In print Mono gives no clip; the margins of e frame the page
    ' (landscape), measured in points, the unit in which Mono places printed text.
    If LargeurPage = 0 Then
      LargeurPage = e.Graphics.VisibleClipBounds.Width
      HauteurPage = e.Graphics.VisibleClipBounds.Height
      If LargeurPage = 0 Then
        e.Graphics.PageUnit = GraphicsUnit.Point
        LargeurPage = (e.MarginBounds.Width + 2 * e.MarginBounds.Left) * 0.72
        HauteurPage = (e.MarginBounds.Height + 2 * e.MarginBounds.Top) * 0.72
      End If
    End If

    ' Masques runs after Tracer so that the hatching and red outline are drawn over the chart.
    Tracer(e.Graphics, LargeurPage, HauteurPage)
    Masques(e.Graphics, LargeurPage, HauteurPage)

  End Sub

#End Region

#Region "Tests généraux"

  Private Sub Valider_Entree(ByVal sender As System.Object)

    Dim MonControl As TextBox = DirectCast(sender, TextBox)
    Dim TxtNom As String

    ' Text that is not a number is first reset to the field default. The range test below then
    ' runs on that text, and each default lies inside its range.
    If Not TestValidite(MonControl) Then

      BoiteErreur.SetError(MonControl, "La valeur doit être seulement numérique !")

      TxtNom = MonControl.Name

      If TxtNom = "TxtLatitude" Then
        MonControl.Text = 48
      ElseIf TxtNom = "TxtJours" Then
        MonControl.Text = 21
      ElseIf TxtNom = "TxtQuadrillage_H" Then
        MonControl.Text = 5
      ElseIf TxtNom = "TxtQuadrillage_V" Then
        MonControl.Text = 5
      ElseIf TxtNom = "TxtAngle" Then
        MonControl.Text = 240
      ElseIf TxtNom = "TxtEpaisseur" Then
        MonControl.Text = 3
      End If

      ' The text is reset before the message: under Mono the modal box repaints the chart, and
      ' Tracer would otherwise read the non-numeric text and raise a message of its own, again and again.
      MsgBox("La valeur doit être seulement numérique !", MsgBoxStyle.Exclamation, "DiagSol")

      MonControl.Select()
      MonControl.SelectionLength = MonControl.TextLength

    Else

      BoiteErreur.SetError(MonControl, "")

    End If

    TxtNom = MonControl.Name

    If TxtNom = "TxtLatitude" Then

      ' The text is compared with numbers through late-bound conversion, so it must already be
      ' numeric, which the test above ensures.
      If MonControl.Text < -90 Or MonControl.Text > 90 Then
        BoiteErreur.SetError(MonControl, "La latitude doit se situer entre -90° et 90° !")
        MsgBox("La latitude doit se situer entre -90° et 90° !", MsgBoxStyle.Exclamation, "DiagSol")
        MonControl.Text = 48
      End If

    ElseIf TxtNom = "TxtJours" Then
      If MonControl.Text < 1 Or MonControl.Text > 31 Then
        BoiteErreur.SetError(MonControl, "Le jour doit se situer entre le 1 et le 31 !")
        MsgBox("Le jour doit se situer entre le 1 et le 31 !", MsgBoxStyle.Exclamation, "DiagSol")
        MonControl.Text = 21
      End If

    ElseIf TxtNom = "TxtQuadrillage_H" Then
      ' Spacing below 1 becomes 1; spacing above 45 becomes 10, not 45.
      If MonControl.Text < 1 Then
        MonControl.Text = 1
      End If
      If MonControl.Text > 45 Then
        MonControl.Text = 10
      End If

    ElseIf TxtNom = "TxtQuadrillage_V" Then
      ' The vertical spacing follows the same rule, with 80 as the upper limit.
      If MonControl.Text < 1 Then
        MonControl.Text = 1
      End If
      If MonControl.Text > 80 Then
        MonControl.Text = 10
      End If

    ElseIf TxtNom = "TxtAngle" Then
      If MonControl.Text < 180 Or MonControl.Text > 360 Then
        BoiteErreur.SetError(MonControl, "L'angle azimutal ne peut être inférieur à 180° et supérieur à 360° !")
        MsgBox("L'angle azimutal ne peut être inférieur à 180° et supérieur à 360° !", MsgBoxStyle.Exclamation, "DiagSol")
        MonControl.Text = 240
      End If

    ElseIf TxtNom = "TxtEpaisseur" Then
      If MonControl.Text < 1 Or MonControl.Text > 10 Then
        BoiteErreur.SetError(MonControl, "L'épaisseur des traits de courbes solaires ne peut être inférieure à 1 et supérieure à 10 !")
        MsgBox("L'épaisseur des traits de courbes solaires ne peut être inférieure à 1 et supérieure à 10 !", MsgBoxStyle.Exclamation, "DiagSol")
        MonControl.Text = 3
      End If

    End If

  End Sub

  Private Function TestValidite(ByVal Txt As TextBox) As Boolean

    Try
      ' CSng reads with the current culture, so the decimal separator must be the current
      ' culture's one.
      Dim Temp As Single = CSng(Txt.Text)
      TestValidite = True
    Catch ex As Exception
      TestValidite = False
    End Try

  End Function

  Private Sub SelectionTexte(ByVal sender As System.Object)
    Dim NouveauTexte As TextBox = DirectCast(sender, TextBox)

    NouveauTexte.SelectionStart = 0
    NouveauTexte.SelectionLength = NouveauTexte.TextLength
  End Sub

  ''' <summary>
  ''' KeyChar is passed ByRef, so the value set by TestSeparateur is written back and the key is
  ''' replaced before the text box receives it.
  ''' </summary>
  Private Sub Separateur(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    With e

      'Dans la procédure TestSeparateur (module ModGeneral)
      TestSeparateur(.KeyChar)

    End With

  End Sub

#End Region

End Class
