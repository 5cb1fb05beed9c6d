''' <summary>The chart window's own settings: start, redraw, checks, sliders, read-outs, quit.</summary>
Public Class GraphiqueTests

  <Fact>
  Public Sub LeDemarrageTraceLeDiagrammeParDefautEtRemplitLesDouzeMois()
    ' The default window shows twelve month rows; January reads sunrise 7:34 and sunset 16:25, and
    ' the last cell is the length of the day between them, 16:25 − 7:34 = 8:51.
    Using Fenetre = Ouvrir()
      Dim Grille = Trouver(Of DataGridView)(Fenetre, "GrilleLeverCoucher")
      Assert.Equal(12, Grille.Rows.Count)
      Assert.Equal({"janvier", "7:34", "16:25", "8:51"}, LeverCoucher(Fenetre, 0))
      Assert.Equal("décembre", LeverCoucher(Fenetre, 11)(0))
      ' The red east line stands at -90°, the frame closes the chart at 120°.
      Dim Dessin = Image(Fenetre)
      ' Point reads the drawing fields left by the last paint, so it is only meaningful after
      ' Ouvrir has refreshed the window; here it gives the pixel of azimuth -90 at height 80.
      Dim Est = Point(Fenetre, -90, 80)
      Assert.Equal(Color.Red.ToArgb(), Dessin.GetPixel(Est.X, Est.Y).ToArgb())
      ' In the row of that point, black pixels between azimuths 118 and 121 show the frame drawn
      ' near 120°.
      Assert.True(Compter(Dessin, Est.Y, Point(Fenetre, 118, 0).X, Point(Fenetre, 121, 0).X, Color.Black) > 0)
    End Using
  End Sub

  <Fact>
  Public Sub TracerRetraceAvecLesValeursSaisies()
    Using Fenetre = Ouvrir()
      ' Typing the latitude does not redraw by itself; the click on BtnTracer does, and at -30
      ' January's day becomes 18:47 − 5:11 = 13:35.
      Fenetre.TxtLatitude.Text = "-30"
      Fenetre.BtnTracer.PerformClick()
      Assert.Equal({"janvier", "5:11", "18:47", "13:35"}, LeverCoucher(Fenetre, 0))
      ' Grid steps below 1 that a repaint meets before the boxes are left: the drawing ends.
      Fenetre.TxtQuadrillage_H.Text = CStr(0.5)
      Fenetre.TxtQuadrillage_V.Text = CStr(0.4)
      ' Tracer runs on its own thread and draws into an 800×600 bitmap, so a drawing that never
      ' ends is caught by the 30-second Join instead of holding up the whole run.
      Dim Trace As New Threading.Thread(Sub() Fenetre.Tracer(Graphics.FromImage(New Bitmap(800, 600)), 800, 600))
      Trace.Start()
      Dim Fini = Trace.Join(TimeSpan.FromSeconds(30))
      ' The thread is aborted only when Join timed out, so the assertion below then reports the
      ' failure.
      If Not Fini Then Trace.Abort()
      Assert.True(Fini)
    End Using
  End Sub

  <Fact>
  Public Sub UneSaisieNonNumeriqueOuHorsLimitesEstRemiseAvecUnMessage()
    Using Fenetre = Ouvrir()
      ' Leaving the box for another control runs its validation; text in the days box gives one
      ' message and puts back 21.
      Assert.Equal({"La valeur doit être seulement numérique !"}, Messages(Sub() Saisir(Fenetre.TxtJours, "abc", Fenetre.TxtAngle)))
      Assert.Equal("21", Fenetre.TxtJours.Text)
      Assert.Equal({"La latitude doit se situer entre -90° et 90° !"}, Messages(Sub() Saisir(Fenetre.TxtLatitude, "95", Fenetre.TxtAngle)))
      Assert.Equal("48", Fenetre.TxtLatitude.Text)
      ' For the angle and the thickness only the number of messages is checked; the boxes fall
      ' back to 240 and 3.
      Assert.Single(Messages(Sub() Saisir(Fenetre.TxtAngle, "100", Fenetre.TxtJours)))
      Assert.Equal("240", Fenetre.TxtAngle.Text)
      Assert.Single(Messages(Sub() Saisir(Fenetre.TxtEpaisseur, "11", Fenetre.TxtJours)))
      Assert.Equal("3", Fenetre.TxtEpaisseur.Text)
      ' Zero days is refused like text and also brings back 21.
      Assert.Single(Messages(Sub() Saisir(Fenetre.TxtJours, "0", Fenetre.TxtAngle)))
      Assert.Equal("21", Fenetre.TxtJours.Text)
      ' The grid spacings are brought back without a message: below 1 to 1, past their limit to 10.
      Assert.Empty(Messages(Sub()
                              Saisir(Fenetre.TxtQuadrillage_H, "46", Fenetre.TxtJours)
                              Saisir(Fenetre.TxtQuadrillage_V, "0", Fenetre.TxtJours)
                            End Sub))
      ' The spacing of 46 is past its limit and becomes 10, and 0 becomes 1.
      Assert.Equal({"10", "1"}, {Fenetre.TxtQuadrillage_H.Text, Fenetre.TxtQuadrillage_V.Text})
    End Using
  End Sub

  <Fact>
  Public Sub UnPointOuUneVirguleTapesDeviennentLeSeparateurDuSysteme()
    ' The separator is the one of the user's settings, with which the entries are read.
    Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
    ' fr-FR uses a comma as its decimal separator, so both '.' and ',' must come out as ','; the
    ' Finally puts the thread's culture back for the tests that follow.
    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
    Try
      Using Fenetre = Ouvrir()
        For Each Touche In {"."c, ","c, "5"c}
          Dim Frappe As New KeyPressEventArgs(Touche)
          ' OnKeyPress is invoked with the same args object, so the form's handler can rewrite
          ' KeyChar and the change is read back from Frappe.
          Declencher(Fenetre.TxtLatitude, "OnKeyPress", Frappe)
          Assert.Equal(If(Touche = "5"c, "5", ","), CStr(Frappe.KeyChar))
        Next
      End Using
    Finally
      Threading.Thread.CurrentThread.CurrentCulture = Culture
    End Try
  End Sub

  <Fact>
  Public Sub LesGlissieresReglentLeurCaseEtUneCaseValideeDeplaceSaGlissiere()
    Using Fenetre = Ouvrir()
      For Each Reglage In {Tuple.Create(Fenetre.GlissiereLatitude, Fenetre.TxtLatitude, -30),
                           Tuple.Create(Fenetre.GlissiereJour, Fenetre.TxtJours, 5),
                           Tuple.Create(Fenetre.GlissiereAngle, Fenetre.TxtAngle, 300)}
        ' Setting Value raises no Scroll event, so OnScroll is invoked to run the handler that
        ' copies the value into the paired box.
        Reglage.Item1.Value = Reglage.Item3
        Declencher(Reglage.Item1, "OnScroll", EventArgs.Empty)
        Assert.Equal(CStr(Reglage.Item3), Reglage.Item2.Text)
      Next
      ' Latitude -30, day 5: the table was redrawn.
      Assert.Equal("5:04", LeverCoucher(Fenetre, 0)(1))
      ' Each validated box moves its own slider, to 10, 12 and 200.
      Saisir(Fenetre.TxtLatitude, "10", Fenetre.TxtAngle)
      Saisir(Fenetre.TxtJours, "12", Fenetre.TxtAngle)
      Saisir(Fenetre.TxtAngle, "200", Fenetre.TxtJours)
      Assert.Equal({10, 12, 200}, {Fenetre.GlissiereLatitude.Value, Fenetre.GlissiereJour.Value, Fenetre.GlissiereAngle.Value})
    End Using
  End Sub

  <Fact>
  Public Sub LaLatitudeSAfficheEnDegresMinutesSecondes()
    Using Fenetre = Ouvrir()
      ' 45.625° is 45° plus 0.625 × 60 = 37.5', that is 37' plus 0.5 × 60 = 30".
      Fenetre.TxtLatitude.Text = CStr(45.625)
      Assert.Equal("45° 37' 30"" Nord", Fenetre.LblDegres.Text)
      ' A negative latitude is shown as Sud, with the degrees padded to two digits: -5.5 gives 05°
      ' 30' 00".
      Fenetre.TxtLatitude.Text = CStr(-5.5)
      Assert.Equal("05° 30' 00"" Sud", Fenetre.LblDegres.Text)
    End Using
  End Sub

  <Fact>
  Public Sub LeverCoucherDonneLesHeuresSolairesEtDesTiretsSansLeverNiCoucher()
    Using Fenetre = Ouvrir()
      ' Called directly, LeverCoucher adds a row after the twelve months, hence indexes 12 and 13;
      ' at 45° with declination 23.45 the day is 19:42 − 4:17 = 15:25.
      Fenetre.LeverCoucher(45, 23.45, "juin")
      Assert.Equal({"juin", "4:17", "19:42", "15:25"}, LeverCoucher(Fenetre, 12))
      ' At 80° with declination -23.45 there is no sunrise or sunset, so all three times are
      ' dashes.
      Fenetre.LeverCoucher(80, -23.45, "décembre")
      Assert.Equal({"décembre", "--:--", "--:--", "--:--"}, LeverCoucher(Fenetre, 13))
    End Using
  End Sub

  <Fact>
  Public Sub LaConversionDonneLaLatitudeDecimaleEtOKLaTrace()
    Using Fenetre = Ouvrir()
      Fenetre.BtnConversion.PerformClick()
      Fenetre.TxtConversion1.Text = "45°30'36"""
      ' 45°30'36" gives 45 + 30/60 + 36/3600 = 45.51.
      Assert.Equal(CStr(45.51), Fenetre.TxtConversion2.Text)
      ' The S suffix makes the value negative, and OK copies it to the latitude and redraws the
      ' chart.
      Fenetre.TxtConversion1.Text = "45°30'36"" S"
      Fenetre.BtnConversion_OK.PerformClick()
      Assert.Equal(CStr(-45.51), Fenetre.TxtLatitude.Text)
      Assert.Equal("4:33", LeverCoucher(Fenetre, 0)(1))
      ' A one-digit minute is refused, and OK then leaves the latitude alone.
      Fenetre.TxtConversion1.Text = "45°3'36"""
      Assert.Equal("#VALEUR!", Fenetre.TxtConversion2.Text)
      Fenetre.BtnConversion_OK.PerformClick()
      Assert.Equal(CStr(-45.51), Fenetre.TxtLatitude.Text)
      ' The cancel button is not a public field, so it is found by name; it clears both boxes and
      ' hides the group.
      Trouver(Of Button)(Fenetre, "BtnConversion_Annuler").PerformClick()
      Assert.Equal({"", ""}, {Fenetre.TxtConversion1.Text, Fenetre.TxtConversion2.Text})
      Assert.False(Fenetre.GrpConversion.Visible)
    End Using
  End Sub

  <Fact>
  Public Sub LeCurseurSurLeDiagrammeDonneAzimutEtHauteur()
    Using Fenetre = Ouvrir()
      ' The mouse is placed on azimuth 30 and height 45; half a degree is allowed because Point
      ' rounds to whole pixels.
      Dim Dessus = Point(Fenetre, 30, 45)
      Declencher(Fenetre.PicGraph, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, Dessus.X, Dessus.Y, 0))
      Assert.InRange(CDbl(Fenetre.Lbl_Azimut.Text), 29.5, 30.5)
      Assert.InRange(CDbl(Fenetre.Lbl_Hauteur.Text), 44.5, 45.5)
      ' The pixel at 1,1 lies in the margin outside the chart, so both read-outs are emptied.
      Declencher(Fenetre.PicGraph, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
      Assert.Equal({"", ""}, {Fenetre.Lbl_Azimut.Text, Fenetre.Lbl_Hauteur.Text})
    End Using
  End Sub

  <Fact>
  Public Sub QuitterFermeLaFenetre()
    ' There is no Using here, so the form can only be disposed by the Quit button itself.
    Dim Fenetre = Ouvrir()
    Fenetre.BtnQuitter.PerformClick()
    Assert.True(Fenetre.IsDisposed)
  End Sub

End Class
