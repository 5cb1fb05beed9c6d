Public Class FrmAngle

  ''' <summary>
  ''' Computes the angles of an obstacle seen from the point of the chart: its azimuth from the
  ''' distance along the south line and the lateral offset (east negative, west positive), and its
  ''' height from its height above the eye and the same distance.
  ''' </summary>
  Private Sub BtnCalculer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculer.Click
    Lbl_Azimut.Text = ""
    Lbl_Hauteur.Text = ""

    If Not (IsNumeric(TxtDistance.Text) And IsNumeric(TxtDecalage.Text) And IsNumeric(TxtHauteur.Text)) Then
      MsgBox("La valeur doit être seulement numérique !", MsgBoxStyle.Exclamation, "Diagsol")
      Exit Sub
    End If

    If CDbl(TxtDistance.Text) = 0 Then
      MsgBox("La distance de l'obstacle ne peut être nulle !", MsgBoxStyle.Exclamation, "Diagsol")
      Exit Sub
    End If

    Lbl_Azimut.Text = Math.Round(Math.Atan(CDbl(TxtDecalage.Text) / CDbl(TxtDistance.Text)) * 180 / Math.PI, 2)
    Lbl_Hauteur.Text = Math.Round(Math.Atan(CDbl(TxtHauteur.Text) / CDbl(TxtDistance.Text)) * 180 / Math.PI, 2)
  End Sub

  Private Sub TxtAngle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
  TxtDistance.KeyPress, _
  TxtDecalage.KeyPress, _
  TxtHauteur.KeyPress

    With e
      TestSeparateur(.KeyChar)
    End With
  End Sub

End Class
