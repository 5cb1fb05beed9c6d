<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: the main window opened as the program opens it, its controls
''' by name, the events a user's action raises, and the closing of the modal windows a path shows.</summary>
Module Outils

  Function Ouvrir() As FrmGraphique
    Dim Fenetre As New FrmGraphique
    Fenetre.Show()
    Application.DoEvents()
    Fenetre.Refresh()
    Return Fenetre
  End Function

  Function Trouver(Of T As Control)(ByVal Fenetre As Form, ByVal Nom As String) As T
    Return DirectCast(Fenetre.Controls.Find(Nom, True)(0), T)
  End Function

  ''' <summary>The cells of row Ligne of the sunrise and sunset table.</summary>
  Function LeverCoucher(ByVal Fenetre As FrmGraphique, ByVal Ligne As Integer) As String()
    Return Trouver(Of DataGridView)(Fenetre, "GrilleLeverCoucher").Rows(Ligne).Cells.Cast(Of DataGridViewCell)().Select(Function(C) CStr(C.Value)).ToArray()
  End Function

  ''' <summary>A private drawing value of the form, as the last paint left it.</summary>
  Function Champ(ByVal Fenetre As FrmGraphique, ByVal Nom As String) As Single
    Return CSng(GetType(FrmGraphique).GetField(Nom, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Fenetre))
  End Function

  ''' <summary>The point of the chart at an azimuth and a height, as Tracer lays them out.</summary>
  Function Point(ByVal Fenetre As FrmGraphique, ByVal Azimut As Single, ByVal Hauteur As Single) As Point
    Return New Point(CInt(Champ(Fenetre, "Marge_G") + (Champ(Fenetre, "Angle") / 2 + Azimut) * Champ(Fenetre, "R_X")),
                     CInt(Champ(Fenetre, "Marge_H") + Champ(Fenetre, "Hauteur") - Hauteur * Champ(Fenetre, "R_Y")))
  End Function

  ''' <summary>Raises a protected On... event method of a control, as the user's action would.</summary>
  Sub Declencher(ByVal Cible As Object, ByVal Methode As String, ByVal e As EventArgs)
    Cible.GetType().GetMethod(Methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(Cible, {e})
  End Sub

  ''' <summary>Types Texte in Boite, then leaves it for Suivant, which validates it.</summary>
  Sub Saisir(ByVal Boite As TextBox, ByVal Texte As String, ByVal Suivant As Control)
    Boite.Focus()
    Boite.Text = Texte
    Suivant.Focus()
  End Sub

  ''' <summary>Runs Action; each modal window it opens is handed to Traiter, then closed.</summary>
  Sub PendantDialogue(ByVal Action As Action, ByVal Traiter As Action(Of Form))
    Dim Vues As New List(Of Form)(Application.OpenForms.OfType(Of Form)())
    Dim Minuterie As New Timer With {.Interval = 50}
    AddHandler Minuterie.Tick, Sub()
                                 For Each Dialogue In Application.OpenForms.OfType(Of Form)().Except(Vues).Where(Function(D) D.Modal).ToList()
                                   Vues.Add(Dialogue)
                                   Traiter(Dialogue)
                                   Dialogue.Close()
                                 Next
                               End Sub
    Minuterie.Start()
    Try
      Action()
      Application.DoEvents()
    Finally
      Minuterie.Dispose()
    End Try
  End Sub

  ''' <summary>Runs Action and returns the texts of the message boxes it showed, each closed.</summary>
  Function Messages(ByVal Action As Action) As List(Of String)
    Dim Textes As New List(Of String)
    PendantDialogue(Action, Sub(Boite) Textes.Add(CStr(Boite.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Boite))))
    Return Textes
  End Function

  ''' <summary>The chart as PicGraph paints it.</summary>
  Function Image(ByVal Fenetre As FrmGraphique) As Bitmap
    Dim Dessin As New Bitmap(Fenetre.PicGraph.Width, Fenetre.PicGraph.Height)
    Fenetre.PicGraph.DrawToBitmap(Dessin, New Rectangle(0, 0, Dessin.Width, Dessin.Height))
    Return Dessin
  End Function

  ''' <summary>How many pixels of a row of the picture, from X1 to X2, have the colour.</summary>
  Function Compter(ByVal Dessin As Bitmap, ByVal Y As Integer, ByVal X1 As Integer, ByVal X2 As Integer, ByVal Couleur As Color) As Integer
    Return Enumerable.Range(X1, X2 - X1 + 1).Count(Function(X) Dessin.GetPixel(X, Y).ToArgb() = Couleur.ToArgb())
  End Function

End Module
