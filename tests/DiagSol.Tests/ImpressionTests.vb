Imports System.Drawing.Printing

''' <summary>Preview and print of the chart, help and the offset angle calculator.</summary>
Public Class ImpressionTests

  ''' <summary>Whether any pixel of the zone, given in fractions of the page, is not white.</summary>
  Private Shared Function Encre(ByVal Page As Bitmap, ByVal X1 As Double, ByVal Y1 As Double, ByVal X2 As Double, ByVal Y2 As Double) As Boolean
    For X = CInt(X1 * Page.Width) To CInt(X2 * Page.Width) - 1
      For Y = CInt(Y1 * Page.Height) To CInt(Y2 * Page.Height) - 1
        If Page.GetPixel(X, Y).GetBrightness() < 0.9 Then Return True
      Next
    Next
    Return False
  End Function

  ''' <summary>Whether the chart fills the page: the red south line near its top, halfway across
  ''' (the margins put it at 49% of the width), ink by the right edge and along the bottom.</summary>
  Private Shared Sub VerifierPage(ByVal Page As Bitmap)
    Assert.True(Enumerable.Range(CInt(0.48 * Page.Width), CInt(0.03 * Page.Width)).Any(Function(X) Page.GetPixel(X, CInt(0.15 * Page.Height)).R > 200 AndAlso Page.GetPixel(X, CInt(0.15 * Page.Height)).G < 120))
    Assert.True(Encre(Page, 0.9, 0.1, 1, 0.9))
    Assert.True(Encre(Page, 0.1, 0.9, 0.9, 1))
  End Sub

  <Fact>
  Public Sub LApercuPlaceToutLeDiagrammeSurLaPage()
    Using Fenetre = Ouvrir()
      ' As BtnApercu sets the page before its dialog prints through a preview controller.
      Fenetre.ImpDocument.DefaultPageSettings.Landscape = True
      Fenetre.ImpDocument.PrinterSettings.DefaultPageSettings.Landscape = True
      Dim Apercu As New PreviewPrintController
      Fenetre.ImpDocument.PrintController = Apercu
      Fenetre.ImpDocument.Print()
      VerifierPage(DirectCast(Apercu.GetPreviewPageInfo()(0).Image, Bitmap))
    End Using
  End Sub

  <Fact>
  Public Sub ImprimerEcritLeDiagrammeEntierSurUnePageEnPaysage()
    Dim Dossier = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
    Dim Avant = If(IO.Directory.Exists(Dossier), IO.Directory.GetFiles(Dossier), New String() {})
    Using Fenetre = Ouvrir()
      ' A preview first, as a user does, its page drawn before it is closed: the print must still
      ' reach the printer.
      PendantDialogue(Sub() Fenetre.BtnApercu.PerformClick(), Sub(Apercu) Apercu.Controls.OfType(Of PrintPreviewControl)().First().Refresh())
      Fenetre.BtnImprimer.PerformClick()
    End Using
    ' The PDF printer writes the job a moment later.
    Dim Fichier As String = Nothing
    For Attente = 1 To 150
      Fichier = If(IO.Directory.Exists(Dossier), IO.Directory.GetFiles(Dossier, "*.pdf").Except(Avant).FirstOrDefault(), Nothing)
      If Fichier IsNot Nothing AndAlso IO.File.ReadAllText(Fichier).Contains("%%EOF") Then Exit For
      Threading.Thread.Sleep(200)
    Next
    Assert.NotNull(Fichier)
    Dim Image = IO.Path.Combine(IO.Path.GetTempPath(), "diagsol-page")
    Process.Start("pdftoppm", "-png -r 30 -singlefile """ & Fichier & """ " & Image).WaitForExit()
    Using Page As New Bitmap(Image & ".png")
      Assert.True(Page.Width > Page.Height)
      VerifierPage(Page)
    End Using
  End Sub

  <Fact>
  Public Sub SansLeFichierDAideUnMessageLeDit()
    Dim Chemin = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Diagsol.chm")
    IO.File.Move(Chemin, Chemin & ".absent")
    Try
      Using Fenetre = Ouvrir()
        Dim Textes = Messages(Sub() Fenetre.BtnAide.PerformClick())
        Assert.Single(Textes)
        Assert.StartsWith("Le fichier d'aide 'Diagsol.chm' ne se trouve plus dans le dossier de l'application !", Textes(0))
      End Using
    Finally
      IO.File.Move(Chemin & ".absent", Chemin)
    End Try
  End Sub

  <Fact>
  Public Sub LeCalculateurDonneLAzimutEtLaHauteurDeLObstacle()
    Dim Resultats As New List(Of String)
    Using Fenetre = Ouvrir()
      PendantDialogue(Sub() Fenetre.BtnAngle.PerformClick(),
                      Sub(Calcul)
                        For Each Decalage In {"10", "-10"}
                          Trouver(Of TextBox)(Calcul, "TxtDistance").Text = "10"
                          Trouver(Of TextBox)(Calcul, "TxtDecalage").Text = Decalage
                          Trouver(Of TextBox)(Calcul, "TxtHauteur").Text = "10"
                          Trouver(Of Button)(Calcul, "BtnCalculer").PerformClick()
                          Resultats.Add(Trouver(Of Label)(Calcul, "Lbl_Azimut").Text)
                          Resultats.Add(Trouver(Of Label)(Calcul, "Lbl_Hauteur").Text)
                        Next
                      End Sub)
    End Using
    Assert.Equal({"45", "45", "-45", "45"}, Resultats)
  End Sub

  <Fact>
  Public Sub LeCalculateurRefuseUnTexteOuUneDistanceNulle()
    Using Calcul As New FrmAngle
      Calcul.Show()
      Calcul.TxtDistance.Text = "abc"
      Calcul.TxtDecalage.Text = "1"
      Calcul.TxtHauteur.Text = "1"
      Assert.Equal({"La valeur doit être seulement numérique !"}, Messages(Sub() Calcul.BtnCalculer.PerformClick()))
      Calcul.TxtDistance.Text = "0"
      Assert.Equal({"La distance de l'obstacle ne peut être nulle !"}, Messages(Sub() Calcul.BtnCalculer.PerformClick()))
      Assert.Equal({"", ""}, {Calcul.Lbl_Azimut.Text, Calcul.Lbl_Hauteur.Text})
    End Using
  End Sub

End Class
