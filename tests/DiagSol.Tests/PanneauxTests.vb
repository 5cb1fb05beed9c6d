''' <summary>The panels opened from the chart window: city search, one day per month, masks.</summary>
Public Class PanneauxTests

  <Fact>
  Public Sub LaRechercheParNomListeLesVillesEtUnClicPrendLaLatitude()
    Using Fenetre = Ouvrir()
      Dim Villes = Trouver(Of DataGridView)(Fenetre, "GrilleVilles")
      ' BtnLatitude toggles the city panel: this click shows it, and a second click below hides it
      ' and clears it.
      Fenetre.BtnLatitude.PerformClick()
      Assert.True(Fenetre.GrpLatitude.Visible)
      ' Each change of the search text filters the city table at once; "ly" matches Lyon alone,
      ' and the label gives the count.
      Fenetre.TxtRecherche.Text = "ly"
      Assert.Equal("Champ de recherche (1 villes)", Fenetre.LblNomVille.Text)
      ' The latitude cell is compared through CStr, so it follows the current culture's separator.
      Assert.Equal({"Lyon", "69001", CStr(45.764)}, Villes.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(C) CStr(C.Value)))
      Fenetre.TxtRecherche.Text = "L"
      Assert.Equal(9, Villes.Rows.Count)
      Dim Ligne = Villes.Rows.Cast(Of DataGridViewRow)().First(Function(R) CStr(R.Cells(0).Value) = "Lille")
      ' The row is made current before OnCellClick is raised, just as a user's click does both.
      Villes.CurrentCell = Ligne.Cells(0)
      Declencher(Villes, "OnCellClick", New DataGridViewCellEventArgs(0, Ligne.Index))
      ' Lille's latitude is taken and the chart redrawn, moving January's sunrise to 7:44.
      Assert.Equal(CStr(50.629), Fenetre.TxtLatitude.Text)
      Assert.Equal("7:44", LeverCoucher(Fenetre, 0)(1))
      Fenetre.BtnLatitude.PerformClick()
      Assert.False(Fenetre.GrpLatitude.Visible)
      Assert.Equal(0, Villes.Rows.Count)
      Assert.Equal("", Fenetre.TxtRecherche.Text)
    End Using
  End Sub

  <Fact>
  Public Sub LaRechercheParCodePostalGardeLesZerosEnTete()
    Using Fenetre = Ouvrir()
      Dim Villes = Trouver(Of DataGridView)(Fenetre, "GrilleVilles")
      ' The database is looked for beside the program's assembly.
      Dim Base = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(FrmGraphique).Assembly.Location), "Latitude_Ville.mdb")
      ' Without its database the panel says so and stays closed.
      IO.File.Move(Base, Base & ".absente")
      Try
        Assert.Single(Messages(Sub() Fenetre.BtnLatitude.PerformClick()))
        Assert.False(Fenetre.GrpLatitude.Visible)
      Finally
        IO.File.Move(Base & ".absente", Base)
      End Try
      ' A load that fails leaves the shared connection closed for the next one.
      Assert.ThrowsAny(Of Exception)(Function() ChargerTable(Base, "SELECT * FROM Absente;", "Absente"))
      Assert.Empty(Messages(Sub() Fenetre.BtnLatitude.PerformClick()))
      ' OptVille2 switches the search to postal codes; "06" keeps its leading zero, so the codes
      ' are matched as text: five cities, each starting with 06.
      Fenetre.OptVille2.Checked = True
      Fenetre.TxtRecherche.Text = "06"
      Assert.Equal("Champ de recherche (5 villes)", Fenetre.LblNomVille.Text)
      Assert.All(Villes.Rows.Cast(Of DataGridViewRow)(), Sub(R) Assert.StartsWith("06", CStr(R.Cells(1).Value)))
    End Using
  End Sub

  <Fact>
  Public Sub UnJourParMoisEstControleTraceEtAnnule()
    Using Fenetre = Ouvrir()
      ' Day 1 in January, then OK, redraws the chart with sunrise 7:52 and sunset 16:07, a day of
      ' 8:15.
      Fenetre.BtnJours.PerformClick()
      Fenetre.TxtMois1.Text = "1"
      Fenetre.BtnJours_OK.PerformClick()
      Assert.Equal({"janvier", "7:52", "16:07", "8:15"}, LeverCoucher(Fenetre, 0))
      Trouver(Of Button)(Fenetre, "BtnComJours").PerformClick()
      Assert.True(Fenetre.LblComJours.Visible)
      ' April has 30 days, so 31 is refused with a message naming the month and its limit.
      Fenetre.TxtMois4.Text = "31"
      Assert.Equal({"Le mois de avril doit être situé entre 1 et 30 !"}, Messages(Sub() Fenetre.BtnJours_OK.PerformClick()))
      ' Cancel hides the panel, puts every month box back to 21 and redraws, so January returns to
      ' 7:34.
      Trouver(Of Button)(Fenetre, "BtnJours_Annuler").PerformClick()
      Assert.False(Fenetre.GrpMois.Visible)
      Assert.All(Fenetre.GrpMois.Controls.OfType(Of TextBox)(), Sub(Boite) Assert.Equal("21", Boite.Text))
      Assert.Equal("7:34", LeverCoucher(Fenetre, 0)(1))
      ' Opened again, the panel keeps its buttons.
      Fenetre.BtnJours.PerformClick()
      Assert.True(Fenetre.BtnJours_OK.Visible)
    End Using
  End Sub

  <Fact>
  Public Sub ControleJoursRefuseUnJourHorsDuMois()
    Using Fenetre = Ouvrir()
      Dim Msg As String = ""
      ' Each case puts one month out of range; ControleJours returns False, fills Msg and sets the
      ' same text on BoiteErreur for that box, which is reset to 21 before the next case so that
      ' only one month fails at a time.
      For Each Cas In {Tuple.Create(Fenetre.TxtMois2, "29", "Le mois de février doit être situé entre 1 et 28 !"),
                       Tuple.Create(Fenetre.TxtMois11, "31", "Le mois de novembre doit être situé entre 1 et 30 !"),
                       Tuple.Create(Fenetre.TxtMois10, "0", "Le mois de octobre doit être situé entre 1 et 31 !")}
        Cas.Item1.Text = Cas.Item2
        Assert.False(Fenetre.ControleJours(Msg))
        Assert.Equal(Cas.Item3, Msg)
        Assert.Equal(Cas.Item3, Fenetre.BoiteErreur.GetError(Cas.Item1))
        Cas.Item1.Text = "21"
      Next
      ' December has 31 days, so 31 passes while every other month is at 21.
      Fenetre.TxtMois12.Text = "31"
      Assert.True(Fenetre.ControleJours(Msg))
    End Using
  End Sub

  <Fact>
  Public Sub LesMasquesValidesSontHachuresEtAnnulerLesEfface()
    Using Fenetre = Ouvrir()
      Fenetre.BtnMasque.PerformClick()
      Assert.True(Fenetre.GrilleMasque.Visible)
      ' Two rows build a mask from azimuth -30 to 30 at a height of 15°.
      Fenetre.GrilleMasque.Rows.Add("-30", "15")
      Fenetre.GrilleMasque.Rows.Add("30", "15")
      Fenetre.BtnMasque_OK.PerformClick()
      Dim Dessin = Image(Fenetre)
      ' Gauche lies on the 15° outline at azimuth -25; Droite, at azimuth -5 and height 5, lies
      ' under it inside the mask.
      Dim Gauche = Point(Fenetre, -25, 15), Droite = Point(Fenetre, -5, 5)
      ' The red outline at 15° and the hatching below it.
      Assert.True({-1, 0, 1}.Max(Function(D) Compter(Dessin, Gauche.Y + D, Gauche.X, Droite.X, Color.Red)) > (Droite.X - Gauche.X) \ 2)
      ' At least a sixth of the span at height 5 is black, which is the hatching.
      Assert.True(Compter(Dessin, Droite.Y, Gauche.X, Droite.X, Color.Black) > (Droite.X - Gauche.X) \ 6)
      Trouver(Of Button)(Fenetre, "BtnComMasques").PerformClick()
      Assert.True(Fenetre.LblComMasques.Visible)
      Assert.NotEmpty(Fenetre.LblComMasques.Text)
      Trouver(Of Button)(Fenetre, "BtnMasque_Annuler").PerformClick()
      ' The one row left is the grid's empty row for new entries.
      Assert.Equal(1, Fenetre.GrilleMasque.Rows.Count)
      Assert.False(Fenetre.GrilleMasque.Visible)
      Dessin = Image(Fenetre)
      ' After cancel, no red remains in those three rows.
      Assert.Equal(0, {-1, 0, 1}.Sum(Function(D) Compter(Dessin, Gauche.Y + D, Gauche.X, Droite.X, Color.Red)))
    End Using
  End Sub

  <Fact>
  Public Sub ControleGrilleAngleRefuseLesCouplesIncoherents()
    Using Fenetre = Ouvrir()
      Dim Msg As String = ""
      ' Each case lists azimuth and height pairs one after another; azimuths must lie in
      ' -180..180, heights in 0..90, and azimuths must not fall from one row to the next, as -10
      ' then -20 does.
      For Each Cas In {({Nothing, "10"}, "La cellule située à la ligne 1 de la colonne des azimuts est vide !"),
                       ({"10", ""}, "La cellule située à la ligne 1 de la colonne des hauteurs est vide !"),
                       ({"-181", "10"}, "La cellule située à la ligne 1 de la colonne des azimuts est inférieure à -180° ou supérieure à 180° !"),
                       ({"10", "91"}, "La cellule située à la ligne 1 des hauteurs est inférieure à 0° ou supérieure à 90° !"),
                       ({"10", "-1"}, "La cellule située à la ligne 1 des hauteurs est inférieure à 0° ou supérieure à 90° !"),
                       ({"-10", "10", "-20", "10"}, "La progrssion des azimuts n'est pas croissante")}
        Fenetre.GrilleMasque.Rows.Clear()
        For I = 0 To Cas.Item1.Length - 1 Step 2
          Fenetre.GrilleMasque.Rows.Add(Cas.Item1(I), Cas.Item1(I + 1))
        Next
        Assert.False(Fenetre.ControleGrilleAngle(Msg))
        ' Only the start of Msg is compared, so the message may go on past it.
        Assert.StartsWith(Cas.Item2, Msg)
      Next
      Fenetre.GrilleMasque.Rows.Clear()
      ' Equal azimuths are accepted, so the rise need not be strict, and 90 is still inside the
      ' height range.
      Fenetre.GrilleMasque.Rows.Add("-10", "10")
      Fenetre.GrilleMasque.Rows.Add("-10", "90")
      Assert.True(Fenetre.ControleGrilleAngle(Msg))
    End Using
  End Sub

  <Fact>
  Public Sub UneCelluleDuMasqueNAccepteQuUnNombre()
    Using Fenetre = Ouvrir()
      Fenetre.BtnMasque.PerformClick()
      Dim Grille = Fenetre.GrilleMasque
      ' Typed into the new row, then left for the next cell, as a user enters a pair.
      Dim Taper = Sub(Ligne As Integer, Colonne As Integer, Texte As String)
                    Grille.CurrentCell = Grille.Rows(Ligne).Cells(Colonne)
                    Grille.BeginEdit(True)
                    Grille.EditingControl.Text = Texte
                    Grille.CurrentCell = Grille.Rows(Ligne).Cells(1 - Colonne)
                  End Sub
      ' A number is accepted with no message and leaves no error text.
      Assert.Empty(Messages(Sub() Taper(0, 0, "-30")))
      Assert.Equal({"-30", ""}, {CStr(Grille.Rows(0).Cells(0).Value), Grille.Rows(0).Cells(0).ErrorText})
      ' Text gives one message, leaves the cell's value Nothing and marks the cell with an error.
      Dim Textes = Messages(Sub() Taper(0, 1, "abc"))
      Assert.Equal({"La cellule doit contenir une valeur et celle-ci ne peut être que numérique !"}, Textes)
      Assert.Null(Grille.Rows(0).Cells(1).Value)
      Assert.NotEmpty(Grille.Rows(0).Cells(1).ErrorText)
      ' A valid number then clears the cell's error.
      Assert.Empty(Messages(Sub() Taper(0, 1, "12")))
      Assert.Equal("", Grille.Rows(0).Cells(1).ErrorText)
    End Using
  End Sub

End Class
