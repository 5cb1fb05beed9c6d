' Draws a sun-path chart onto a Graphics surface and fills the sunrise and sunset grid for twelve
' days of the year. Tracer reads the form's text boxes, draws the title, the height and azimuth
' grid and the cardinal lines, then traces one curve per month of sun height against azimuth.
' While tracing, it stores the point reached at each whole hour in a 23-by-12 string table as
' "X:Y". After each curve it calls LeverCoucher, which adds that month's row to
' GrilleLeverCoucher; Tracer clears that grid first. Once all curves are drawn, it hands the table
' to Heures, which joins same-hour points with dashed lines and labels them, while margins and
' scale factors live in form fields shared with those calls.
Partial Public Class FrmGraphique
    Inherits System.Windows.Forms.Form

#Region "Déclaration des variables"

#End Region

    ''' <summary>
    ''' LargeurPage and HauteurPage are the drawing area in pixels. Everything runs inside one Try,
    ''' so a non-numeric text box shows a message box and nothing after the failing step is drawn,
    ''' while Finally still disposes the fonts and pens.
    ''' </summary>
    Public Sub Tracer(ByVal e As System.Drawing.Graphics, ByVal LargeurPage As Single, _
                      ByVal HauteurPage As Single)

        Dim TabJour(11), j As Integer
        Dim Txt As String
        Dim TabMois(11) As String
        Dim Latitude, Hauteur_Soleil, Azimut, Hauteur_Angulaire As Single
        Dim I, P, Azimut_Soleil As Integer
        Dim Police As Font = New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
        Dim Police1 As Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Dim StyloRec As Pen = New Pen(Color.Black, 3)
        Dim StyloCourbe(11) As Pen
        Dim StyloQuadrillage1 As Pen = New Pen(Color.Black, 1)
        Dim StyloQuadrillage2 As Pen = New Pen(Color.LightBlue, 1)
        Dim StyloEst As Pen = New Pen(Color.Red, 2)
        Dim Rect As Rectangle
        Dim TblHeures(22, 11) As String

        Try
            ' With Jour set, each month box holds a day of that month, offset by the days before
            ' that month in a non-leap year, e.g. 15 in TxtMois3 gives 15 + 59 = 74. Otherwise the
            ' single day in TxtJours is repeated monthly by adding each previous month's length,
            ' e.g. 21 gives 21, 52, 80.
            If Jour = True Then
                TabJour(0) = TxtMois1.Text
                TabJour(1) = CDbl(TxtMois2.Text) + 31
                TabJour(2) = CDbl(TxtMois3.Text) + 59
                TabJour(3) = CDbl(TxtMois4.Text) + 90
                TabJour(4) = CDbl(TxtMois5.Text) + 120
                TabJour(5) = CDbl(TxtMois6.Text) + 151
                TabJour(6) = CDbl(TxtMois7.Text) + 181
                TabJour(7) = CDbl(TxtMois8.Text) + 212
                TabJour(8) = CDbl(TxtMois9.Text) + 243
                TabJour(9) = CDbl(TxtMois10.Text) + 273
                TabJour(10) = CDbl(TxtMois11.Text) + 304
                TabJour(11) = CDbl(TxtMois12.Text) + 334

            Else
                TabJour(0) = CInt(TxtJours.Text)
                TabJour(1) = TabJour(0) + 31
                TabJour(2) = TabJour(1) + 28
                TabJour(3) = TabJour(2) + 31
                TabJour(4) = TabJour(3) + 30
                TabJour(5) = TabJour(4) + 31
                TabJour(6) = TabJour(5) + 30
                TabJour(7) = TabJour(6) + 31
                TabJour(8) = TabJour(7) + 31
                TabJour(9) = TabJour(8) + 30
                TabJour(10) = TabJour(9) + 31
                TabJour(11) = TabJour(10) + 30

            End If

            ' The text is converted implicitly, so a non-numeric entry throws into the outer
            ' Catch.
            Latitude = TxtLatitude.Text
            Angle = TxtAngle.Text

            ' The sign becomes a hemisphere letter, e.g. -45.5 gives "[Latitude 45.5°S]"; zero
            ' gets no letter.
            Txt = "[Latitude " & Math.Abs(Latitude) & "°" & _
                   IIf(Latitude > 0, "N", IIf(Latitude = 0, "", "S")) & "]"

            ' Half the width, so X centres the title on the page.
            L_Texte = e.MeasureString(Txt, Police).Width / 2
            H_Texte = e.MeasureString(Txt, Police).Height
            X = LargeurPage / 2 - L_Texte

            e.DrawString(Txt, Police, Brushes.Black, X, 0)


            ' The top margin follows the title height; the plot is what remains inside the four
            ' margins.
            Marge_H = H_Texte + 5
            Marge_B = 100
            Marge_G = 30
            Marge_D = 40

            Largeur = LargeurPage - Marge_G - Marge_D
            Hauteur = HauteurPage - Marge_H - Marge_B

            ' R_Y is pixels per degree of height over 0 to 90, R_X pixels per degree of azimuth
            ' over the Angle span; e.g. Hauteur 450 gives 5 pixels per degree.
            R_Y = Hauteur / 90
            R_X = Largeur / Angle

            ' P is the curve pen width here; it is reused below as the grid counter and then as
            ' the month column.
            P = TxtEpaisseur.Text
            StyloCourbe(0) = New Pen(Color.Black, P)
            StyloCourbe(1) = New Pen(Color.Blue, P)
            StyloCourbe(2) = New Pen(Color.Brown, P)
            StyloCourbe(3) = New Pen(Color.Gray, P)
            StyloCourbe(4) = New Pen(Color.Green, P)
            StyloCourbe(5) = New Pen(Color.Red, P)
            StyloCourbe(6) = New Pen(Color.Orange, P)
            StyloCourbe(7) = New Pen(Color.GreenYellow, P)
            StyloCourbe(8) = New Pen(Color.Wheat, P)
            StyloCourbe(9) = New Pen(Color.Violet, P)
            StyloCourbe(10) = New Pen(Color.Yellow, P)
            StyloCourbe(11) = New Pen(Color.Turquoise, P)

            TabMois(0) = "janvier"
            TabMois(1) = "février"
            TabMois(2) = "mars"
            TabMois(3) = "avril"
            TabMois(4) = "mai"
            TabMois(5) = "juin"
            TabMois(6) = "juillet"
            TabMois(7) = "août"
            TabMois(8) = "septembre"
            TabMois(9) = "octobre"
            TabMois(10) = "novembre"
            TabMois(11) = "décembre"


            ' The label height is used to centre each degree label vertically on its line.
            H_Texte = e.MeasureString("10°", Police1).Height
            L_Texte = e.MeasureString(TabMois(j), Police1).Width

            ' P counts from the top, so the label is 90 - P. Multiples of 10 get the darker pen. A step
            ' below 1, not yet set to 1 by Valider_Entree, counts as 1 so that the integer P moves on.
            For P = 0 To 90 Step Math.Max(1, CSng(TxtQuadrillage_H.Text))

                If P Mod 10 = 0 Then
                    e.DrawLine(StyloQuadrillage1, Marge_G, Marge_H + (P * R_Y), Largeur + Marge_G, Marge_H + (P * R_Y))
                Else
                    e.DrawLine(StyloQuadrillage2, Marge_G, Marge_H + (P * R_Y), Largeur + Marge_G, Marge_H + (P * R_Y))
                End If

                ' A step of at least 2 labels every line; finer grids label only even P.
                If CDbl(TxtQuadrillage_H.Text) >= 2 Then
                    e.DrawString((90 - P) & "°", Police1, Brushes.Blue, Largeur + Marge_G + 5, Marge_H + (P * R_Y) - H_Texte / 2)
                Else
                    If P Mod 2 = 0 Then

                        e.DrawString((90 - P) & "°", Police1, Brushes.Blue, Largeur + Marge_G + 5, Marge_H + (P * R_Y) - H_Texte / 2)

                    End If


                End If

            Next

            ' Labels are offset by Angle/2 so the centre reads 0°. With a step under 10, only
            ' multiples of 10 are labelled. A step below 1 counts as 1, as for the lines above.
            For I = 0 To Angle Step Math.Max(1, CSng(TxtQuadrillage_V.Text))

                If I Mod 10 = 0 Then
                    e.DrawLine(StyloQuadrillage1, Marge_G + (I * R_X), Marge_H, Marge_G + (I * R_X), Hauteur + Marge_H)
                Else
                    e.DrawLine(StyloQuadrillage2, Marge_G + (I * R_X), Marge_H, Marge_G + (I * R_X), Hauteur + Marge_H)
                End If

                ' A step of at least 10 labels every line; finer grids label only multiples of 10.
                If CDbl(TxtQuadrillage_V.Text) >= 10 Then
                    If I < Angle / 2 Then
                        L_Texte = e.MeasureString(((-Angle) / 2 + I) & "°", Police1).Width
                        e.DrawString((-(Angle / 2) + I) & "°", Police1, Brushes.Blue, Marge_G + (I * R_X) - L_Texte / 2, Hauteur + Marge_H + 5)
                    Else
                        L_Texte = e.MeasureString((I - Angle / 2) & "°", Police1).Width
                        e.DrawString((I - Angle / 2) & "°", Police1, Brushes.Blue, Marge_G + (I * R_X) - L_Texte / 2, Hauteur + Marge_H + 5)
                    End If

                Else

                    If I Mod 10 = 0 Then
                        If I < Angle / 2 Then
                            L_Texte = e.MeasureString((-(Angle / 2) + I) & "°", Police1).Width
                            e.DrawString((-(Angle / 2) + I) & "°", Police1, Brushes.Blue, Marge_G + (I * R_X) - L_Texte / 2, Hauteur + Marge_H + 5)
                        Else
                            L_Texte = e.MeasureString((I - Angle / 2) & "°", Police1).Width
                            e.DrawString((I - Angle / 2) & "°", Police1, Brushes.Blue, Marge_G + (I * R_X) - L_Texte / 2, Hauteur + Marge_H + 5)
                        End If
                    End If

                End If

            Next

            ' South sits at column Angle/2, east 90 degrees left of it and west 90 degrees right;
            ' with Angle 360 they fall at 180, 90 and 270. Below an Angle of 180, east and west
            ' land outside the plot.
            L_Texte = e.MeasureString("SUD", Police1).Width
            I = Angle / 2
            e.DrawLine(StyloEst, Marge_G + (I * R_X), Marge_H, Marge_G + (I * R_X), Hauteur + Marge_H)
            e.DrawString("SUD", Police1, Brushes.Blue, Marge_G + (I * R_X) - L_Texte / 2, Hauteur + Marge_H + 20)

            L_Texte = e.MeasureString("EST", Police1).Width
            I = Angle / 2 - 90
            e.DrawLine(StyloEst, Marge_G + (I * R_X), Marge_H, Marge_G + (I * R_X), Hauteur + Marge_H)
            e.DrawString("EST", Police1, Brushes.Blue, Marge_G + (I * R_X) - L_Texte / 2, Hauteur + Marge_H + 20)

            L_Texte = e.MeasureString("OUEST", Police1).Width
            I = Angle / 2 + 90
            e.DrawLine(StyloEst, Marge_G + (I * R_X), Marge_H, Marge_G + (I * R_X), Hauteur + Marge_H)
            e.DrawString("OUEST", Police1, Brushes.Blue, Marge_G + (I * R_X) - L_Texte / 2, Hauteur + Marge_H + 20)

            ' From here P is the month index, the column of TblHeures.
            P = 0
            GrilleLeverCoucher.Rows.Clear()

            For j = 0 To TabJour.Length - 1

                ' Each curve's pen starts at the bottom edge: at the left margin for northern or
                ' zero latitude, at the centre for southern.
                Y = Hauteur + Marge_H
                If Latitude < 0 Then
                    X = Marge_G + (Largeur / 2)
                Else
                    X = Marge_G
                End If

                Azimut_Soleil = (Angle - 360) / 2

                ' This day's value is passed to LeverCoucher as Declinaison and plays the
                ' declination in the formulas below.
                Hauteur_Soleil = Math.Asin(0.398 * Math.Sin(0.017202423838958484 * (TabJour(j) - (81 - 2 * Math.Sin(0.017202423838958484 * (TabJour(j) - 2)))))) * 180 / Math.PI

                For I = -180 To 180

                    ' Sun height from latitude, declination and hour angle, converted back to
                    ' degrees.
                    Hauteur_Angulaire = Math.Asin(Math.Sin((Latitude * Math.PI) / 180) * Math.Sin((Hauteur_Soleil * Math.PI) / 180) _
                                            + Math.Cos((Latitude * Math.PI) / 180) * Math.Cos((Hauteur_Soleil * Math.PI) / 180) * Math.Cos((I * Math.PI) / 180)) * (180 / Math.PI)

                    ' The leading minus puts the azimuth on the east side, left of the south line.
                    Azimut = -Math.Acos((Math.Sin((Latitude * Math.PI) / 180) * Math.Cos((Hauteur_Soleil * Math.PI) / 180) _
                                             * Math.Cos((I * Math.PI) / 180) - Math.Cos((Latitude * Math.PI) / 180) * _
                                                 Math.Sin((Hauteur_Soleil * Math.PI) / 180)) / (Math.Cos((Hauteur_Angulaire * Math.PI) / 180))) * 180 / Math.PI

                    ' At these three steps X lands exactly on the south line.
                    If I = -180 Or I = 0 Or I = 180 Then Azimut = 0

                    ' From noon on, the absolute value turns the azimuth positive, so the
                    ' afternoon half runs right of the south line toward OUEST.
                    If Azimut_Soleil >= Angle / 2 Then Azimut = Math.Abs(Azimut)

                    X1 = X

                    X = ((Azimut_Soleil - (I - Azimut)) * R_X) + Marge_G

                    Azimut_Soleil = Azimut_Soleil + 1

                    ' Only steps at or above the horizon draw or record an hour, but X still
                    ' advances below it, so the next visible segment starts from the last computed
                    ' X.
                    If Hauteur_Angulaire >= 0 Then

                        ' When the previous X is on or left of the left edge, the segment starts
                        ' on that edge at the current height rather than from the previous Y.
                        If X1 <= Marge_G Then
                            Y1 = Hauteur - (Math.Abs(Hauteur_Angulaire * R_Y)) + Marge_H
                            X1 = Marge_G
                        Else
                            Y1 = Y
                        End If

                        ' Below latitude -60, a point landing on the centre column also starts its
                        ' segment at the current height.
                        If Math.Round(X, 1) = Math.Round(Marge_G + (Largeur / 2), 1) And Latitude < -60 Then
                            Y1 = Hauteur - (Math.Abs(Hauteur_Angulaire * R_Y)) + Marge_H
                        End If

                        Y = Hauteur - (Math.Abs(Hauteur_Angulaire * R_Y)) + Marge_H

                        ' Multiples of 15 other than 0 are whole hours: row = I / 15 + 11, e.g. I
                        ' = -90 gives row 5, labelled 6 h by Heures. The point is stored before
                        ' clamping, so Heures does its own clipping.
                        If I Mod 15 = 0 Then

                            Select Case I
                                Case -165
                                    TblHeures(0, P) = X & ":" & Y
                                Case -150
                                    TblHeures(1, P) = X & ":" & Y
                                Case -135
                                    TblHeures(2, P) = X & ":" & Y
                                Case -120
                                    TblHeures(3, P) = X & ":" & Y
                                Case -105
                                    TblHeures(4, P) = X & ":" & Y
                                Case -90
                                    TblHeures(5, P) = X & ":" & Y
                                Case -75
                                    TblHeures(6, P) = X & ":" & Y
                                Case -60
                                    TblHeures(7, P) = X & ":" & Y
                                Case -45
                                    TblHeures(8, P) = X & ":" & Y
                                Case -30
                                    TblHeures(9, P) = X & ":" & Y
                                Case -15
                                    TblHeures(10, P) = X & ":" & Y
                                Case 0
                                    TblHeures(11, P) = X & ":" & Y
                                Case 15
                                    TblHeures(12, P) = X & ":" & Y
                                Case 30
                                    TblHeures(13, P) = X & ":" & Y
                                Case 45
                                    TblHeures(14, P) = X & ":" & Y
                                Case 60
                                    TblHeures(15, P) = X & ":" & Y
                                Case 75
                                    TblHeures(16, P) = X & ":" & Y
                                Case 90
                                    TblHeures(17, P) = X & ":" & Y
                                Case 105
                                    TblHeures(18, P) = X & ":" & Y
                                Case 120
                                    TblHeures(19, P) = X & ":" & Y
                                Case 135
                                    TblHeures(20, P) = X & ":" & Y
                                Case 150
                                    TblHeures(21, P) = X & ":" & Y
                                Case 165
                                    TblHeures(22, P) = X & ":" & Y

                            End Select

                        End If

                        ' Only the drawn end point is clamped into the plot.
                        If X < Marge_G Then X = Marge_G
                        If X > Marge_G + Largeur Then X = Marge_G + Largeur

                        ' A drawing failure ends Tracer at once; Finally still runs, but the grid,
                        ' legend, hour lines and frame are left undrawn.
                        Try
                            e.DrawLine(StyloCourbe(j), X1, Y1, X, Y)
                        Catch ex As Exception
                            Exit Sub
                        End Try
                    End If

                Next

                P = P + 1

                ' Rows are added in month order, matching TabMois.
                LeverCoucher(Latitude, Hauteur_Soleil, TabMois(j))

            Next

            ' Legend and hour lines come after all curves so they sit on top, and the frame last
            ' covers the edges.
            Legende(TabMois, StyloCourbe, e, Hauteur, Marge_H, Marge_G)
            Heures(TblHeures, e, Largeur, Hauteur, Marge_H, Marge_G)

            Rect = New Rectangle(Marge_G, Marge_H, Largeur, Hauteur)
            e.DrawRectangle(StyloRec, Rect)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            TabJour = Nothing
            TabMois = Nothing
            TblHeures = Nothing
            Police.Dispose()
            Police1.Dispose()
            ' Slots of StyloCourbe are still Nothing if parsing failed before the pens were made,
            ' hence the check.
            For Each Stylo As Pen In StyloCourbe.Concat({StyloRec, StyloQuadrillage1, StyloQuadrillage2, StyloEst})
                If Stylo IsNot Nothing Then Stylo.Dispose()
            Next
        End Try

    End Sub

    ''' <summary>
    ''' Computes solar sunrise, sunset and day length from latitude and declination, formats each as
    ''' h:mm and appends one grid row.
    ''' </summary>
    Public Sub LeverCoucher(ByVal Latitude As Single, ByVal Declinaison As Single, ByVal Mois As String)

        Dim LeverS As String
        Dim HSR As Single
        Dim CoucherS As String
        Dim HSC As Single
        Dim DureeS As String
        Dim Duree As Single

        '*** Heure solaire Lever ***
        HSR = Math.Round(12 - (Math.Acos(-Math.Tan((Latitude * Math.PI) / 180) * Math.Tan((Declinaison * Math.PI) / 180)) * 180 / Math.PI / 15), 2)
        ' Whole hours, then minutes from the fraction padded to two digits: HSR 6.25 gives "6:15".
        LeverS = Math.Truncate(Math.Abs(HSR)) & ":"
        If (Math.Abs(HSR) - Math.Truncate(Math.Abs(HSR))) * 60 < 10 Then
            LeverS = LeverS & "0" & Math.Truncate((Math.Abs(HSR) - Math.Truncate(Math.Abs(HSR))) * 60)
        Else
            LeverS = LeverS & Math.Truncate((Math.Abs(HSR) - Math.Truncate(Math.Abs(HSR))) * 60)
        End If

        '**** Heure solaire coucher ***
        HSC = Math.Round(12 + (Math.Acos(-Math.Tan((Latitude * Math.PI) / 180) * Math.Tan((Declinaison * Math.PI) / 180)) * 180 / Math.PI / 15), 2)
        ' Sunset mirrors sunrise about 12, so HSR 6.25 gives HSC 17.75, shown "17:45".
        CoucherS = Math.Truncate(Math.Abs(HSC)) & ":"
        If (Math.Abs(HSC) - Math.Truncate(Math.Abs(HSC))) * 60 < 10 Then
            CoucherS = CoucherS & "0" & Math.Truncate((Math.Abs(HSC) - Math.Truncate(Math.Abs(HSC))) * 60)
        Else
            CoucherS = CoucherS & Math.Truncate((Math.Abs(HSC) - Math.Truncate(Math.Abs(HSC))) * 60)
        End If

        '*** Durée d'ensoleillement *** 
        Duree = HSC - HSR
        ' E.g. 17.75 - 6.25 = 11.5, shown "11:30".
        DureeS = Math.Truncate(Math.Abs(Duree)) & ":"
        If (Math.Abs(Duree) - Math.Truncate(Math.Abs(Duree))) * 60 < 10 Then
            DureeS = DureeS & "0" & Math.Truncate((Math.Abs(Duree) - Math.Truncate(Math.Abs(Duree))) * 60)
        Else
            DureeS = DureeS & Math.Truncate((Math.Abs(Duree) - Math.Truncate(Math.Abs(Duree))) * 60)
        End If

        '*** Eventualité pas de lever/coucher de soleil ***
        If HSR <> 0 Then
            ' When the Acos argument is outside -1 to 1, Math.Acos returns NaN, so HSR is NaN; NaN
            ' differs from 0 but fails >= 0, giving the dashes. A defined HSR lies between 0 and
            ' 12, and exactly 0 skips this test and shows "0:00".
            If HSR >= 0 Then
                LeverS = LeverS
            Else
                LeverS = "--:--"
                DureeS = "--:--"
            End If
        End If
        ' Same test for sunset; either failure blanks the duration.
        If HSC <> 0 Then
            If HSC >= 0 Then
                CoucherS = CoucherS
            Else
                CoucherS = "--:--"
                DureeS = "--:--"
            End If
        End If

        ' Columns are month, sunrise, sunset and duration.
        GrilleLeverCoucher.Rows.Add(Mois, LeverS, CoucherS, DureeS)

    End Sub

    ''' <summary>
    ''' Each row of TblHeures is one hour, row k labelled k + 1 h, and each column a month; points
    ''' of the same hour are joined across months by dashed segments, then the hour is labelled.
    ''' </summary>
    Public Sub Heures(ByVal TblHeures(,) As String, ByVal e As System.Drawing.Graphics, ByVal Largeur As Single, ByVal Hauteur As Single, _
                      ByVal Marge_H As Single, ByVal Marge_G As Single)

        Dim Police As Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Dim H_Texte, L_Texte As Single
        Dim StyloTirer As Pen = New Pen(Color.Black, 2)
        Dim DeuxPoints As Integer
        Dim X2, Y2 As Single
        Dim I, J As Integer
        Dim X_Pred, X_Suiv, Y_Pred, Y_Suiv As Single
        Dim X_Heure, Y_Heure As Single

        ' Tri runs before any cell is read, so the columns are walked in the order it leaves.
        Call Tri(TblHeures)

        StyloTirer.DashStyle = Drawing2D.DashStyle.Dash

        For I = 0 To TblHeures.GetLength(0) - 1

            ' A zero X_Pred means the row has no previous point yet.
            X_Pred = 0
            Y_Pred = 0

            For J = 0 To TblHeures.GetLength(1) - 1

                ' InStr is 1-based; empty cells, where the sun was below the horizon at that hour,
                ' give 0 and are skipped, so the line jumps to the next month with a point.
                DeuxPoints = InStr(TblHeures(I, J), ":")

                If DeuxPoints <> 0 Then

                    X_Suiv = CSng(Mid(TblHeures(I, J), 1, DeuxPoints - 1))
                    Y_Suiv = CSng(Mid(TblHeures(I, J), DeuxPoints + 1, Len(TblHeures(I, J)) - DeuxPoints))

                    ' From row 12 (13 h) on, the label anchors at the first month found, using
                    ' X_Heure = 0 as the unset mark; earlier rows anchor at the last.
                    If I > 11 Then
                        If X_Heure = 0 Then
                            X_Heure = X_Suiv
                            Y_Heure = Y_Suiv
                        End If
                    Else
                        X_Heure = X_Suiv
                        Y_Heure = Y_Suiv
                    End If

                    ' The first point pairs with itself, so its segment has zero length.
                    If X_Pred = 0 Then X_Pred = X_Suiv
                    If Y_Pred = 0 Then Y_Pred = Y_Suiv

                    X2 = X_Suiv - X_Pred
                    Y2 = Y_Suiv - Y_Pred

                    ' Slides the start along the segment onto the left edge: X_Pred 20, Y_Pred
                    ' 100, X_Suiv 40, Y_Suiv 80, Marge_G 30 gives Y2 -20 and Y_Pred = 80 - 20 + 30
                    ' = 90.
                    If X_Pred <= Marge_G Then
                        Y_Pred = Y_Suiv + Y2 - (((X2 + (X_Suiv - Marge_G)) * (Y2 / X2)))
                        X_Pred = Marge_G
                    End If

                    ' The same slide moves the end back onto the right edge.
                    If X_Suiv >= Marge_G + Largeur Then
                        Y_Suiv = Y_Pred + Y2 - (Y2 - (((X2 - (X_Suiv - (Marge_G + Largeur))) * (Y2 / X2))))
                        X_Suiv = Marge_G + Largeur
                    End If

                    ' A segment still partly above or below the plot is skipped whole.
                    If (X_Pred >= Marge_G And X_Pred <= (Marge_G + Largeur) And _
                       X_Suiv >= Marge_G And X_Suiv <= (Marge_G + Largeur)) And _
                       (Y_Pred >= Marge_H And Y_Pred <= (Marge_H + Hauteur) And _
                       Y_Suiv >= Marge_H And Y_Suiv <= (Marge_H + Hauteur)) Then
                        e.DrawLine(StyloTirer, X_Pred, Y_Pred, X_Suiv, Y_Suiv)
                    End If

                    X_Pred = X_Suiv
                    Y_Pred = Y_Suiv

                End If

            Next


            H_Texte = e.MeasureString((I + 1) & " h", Police).Height
            L_Texte = e.MeasureString((I + 1) & " h", Police).Width

            ' The label is centred on the anchor and sits just above it; it is skipped if it would
            ' spill left or right or lies below the plot, and pulled down to the top margin if
            ' above. With no anchor, X_Heure stays 0 and a positive Marge_G skips it.
            If (Y_Heure - H_Texte) <= Marge_H + Hauteur And _
               (X_Heure - (L_Texte / 2)) >= Marge_G And _
               (X_Heure + (L_Texte / 2)) <= Largeur + Marge_G _
               Then
                If (Y_Heure - H_Texte) < Marge_H Then Y_Heure = Marge_H + H_Texte
                e.DrawString((I + 1) & " h", Police, Brushes.Black, X_Heure - (L_Texte / 2), Y_Heure - H_Texte)
            End If

            ' Resets the unset mark for the next row; Y_Heure is only read alongside it.
            X_Heure = 0

        Next

        Police.Dispose()
        StyloTirer.Dispose()

    End Sub

End Class
