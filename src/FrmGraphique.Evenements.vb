' Handles the events of the sun-chart form. Buttons, grids, sliders and text boxes change shared
' inputs such as TxtLatitude, TxtAngle, the month boxes and the mask grid, then call
' PicGraph.Refresh. The Paint handler then redraws with Tracer and Masques. Sliders and their
' boxes stay in step both ways: Scroll copies a slider value into its box, and Validated copies a
' box's integer back to its slider. Printing and preview both go through ImpDocument, whose
' PrintPage hands each page to Imprimer.
Imports System.Drawing.Printing

#Region " Frm Graphique "
Partial Public Class FrmGraphique
    Inherits System.Windows.Forms.Form

#Region " Contrôles "
#End Region
#Region " Variables "

#End Region
#Region " Procedures bouton "

    Private Sub BtnMasque_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMasque_OK.Click
        Dim Msg As String = ""

        ' Msg comes back filled by ControleGrilleAngle when the check fails. The chart is redrawn
        ' only when the mask grid passes.
        If ControleGrilleAngle(Msg) = False Then
            MsgBox(Msg, MsgBoxStyle.Exclamation, "Diagsol")
            Exit Sub
        Else
            PicGraph.Refresh()
        End If
    End Sub
    Private Sub BtnMasque_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMasque_Annuler.Click
        ' The rows are cleared before the refresh, so the redraw that follows runs with an empty
        ' mask grid.
        GrilleMasque.Rows.Clear()
        LblComMasques.Visible = False
        GrilleMasque.Visible = False
        CadreMasque.Visible = False
        PicGraph.Refresh()
    End Sub
    Private Sub BtnComMasques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnComMasques.Click
        LblComMasques.Visible = Not LblComMasques.Visible
    End Sub
    Private Sub BtnJours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJours.Click
        GrpMois.Visible = Not GrpMois.Visible
        LblComJours.Visible = False
    End Sub
    Private Sub BtnApercu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApercu.Click
        ' Landscape is set on both the document's page settings and the printer's default page
        ' settings. The preview window then takes the form's size.
        ImpDocument.DefaultPageSettings.Landscape = True
        ImpDocument.PrinterSettings.DefaultPageSettings.Landscape = True

        With BoiteApercu
            .Height = Me.Height
            .Width = Me.Width
            .Document = ImpDocument
            .ShowDialog(Me)
        End With
    End Sub
    Private Sub BtnImprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimer.Click
        ImpDocument.DefaultPageSettings.Landscape = True
        ImpDocument.PrinterSettings.DefaultPageSettings.Landscape = True

        ' Mono's preview keeps its own controller on the document: the printer's is given back.
        ImpDocument.PrintController = New StandardPrintController
        ' Each page is produced by ImpDocument_PrintPage, which passes it to Imprimer.
        ImpDocument.Print()
    End Sub
    Private Sub BtnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAide.Click
        Dim Chemin As String = My.Application.Info.DirectoryPath & "\" & "Diagsol.chm"
        ' Dir$ returns an empty string when no file matches the path, so an empty result means the
        ' help file is absent.
        If Dir$(Chemin) <> "" Then
            Help.ShowHelp(Me, Chemin)
        Else
            MsgBox("Le fichier d'aide 'Diagsol.chm' ne se trouve plus dans le dossier de l'application !" & vbCrLf & _
                   "Faite une recherche sur votre disque et replacez-le dans le dossier '" & My.Application.Info.DirectoryPath & "'", MsgBoxStyle.Exclamation, "Diagsol")
        End If
    End Sub
    Private Sub BtnComJours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnComJours.Click
        LblComJours.Visible = Not LblComJours.Visible
    End Sub
    Private Sub BtnJours_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJours_OK.Click
        Dim Msg As String = ""
        ' On failure, Jour is forced back to False and the chart is not redrawn.
        If ControleJours(Msg) = False Then
            MsgBox(Msg, MsgBoxStyle.Exclamation, "Diagsol")
            Jour = False
        Else
            ' Refresh paints synchronously, so Jour is True only while this single repaint runs.
            ' It is False again as soon as Refresh returns.
            Jour = True
            PicGraph.Refresh()
            Jour = False
        End If
    End Sub
    Private Sub BtnJours_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJours_Annuler.Click
        Jour = False

        GrpMois.Visible = False
        LblComJours.Visible = False

        With GrpMois
            ' The loop starts at index 1, so the control at index 0 of GrpMois is not visited.
            ' Every other control whose name starts with "Txt" is reset to 21.
            For i As Integer = 1 To .Controls.Count - 1
                If Strings.Left(.Controls.Item(i).Name, 3) = "Txt" Then
                    .Controls.Item(i).Text = "21"
                End If
            Next i
        End With

        PicGraph.Refresh()
    End Sub
    Private Sub BtnConversion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConversion.Click
        ' The same button both opens and closes the panel. Its caption flips between "<" and ">",
        ' and focus goes to the first box on opening.
        If GrpConversion.Visible = False Then
            GrpConversion.Visible = True
            BtnConversion.Text = "<"
            TxtConversion1.Select()
        Else
            GrpConversion.Visible = False
            BtnConversion.Text = ">"
        End If
    End Sub
    Private Sub BtnConversion_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConversion_OK.Click
        ' "#VALEUR!" is the marker TxtConversion1_TextChanged writes when parsing fails. Only a
        ' real result is copied into TxtLatitude, whose TextChanged then updates LblDegres.
        If TxtConversion2.Text <> "#VALEUR!" And TxtConversion2.Text <> "" Then
            TxtLatitude.Text = TxtConversion2.Text
            PicGraph.Refresh()
        End If
    End Sub
    Private Sub BtnConversion_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConversion_Annuler.Click
        TxtConversion1.Text = ""
        TxtConversion2.Text = ""

        GrpConversion.Visible = False
        BtnConversion.Text = ">"
    End Sub
    Private Sub BtnAngle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAngle.Click
        ' The angle form is modal, so this handler waits until it closes.
        FrmAngle.ShowDialog()
    End Sub
#End Region
#Region " Procedures GrilleMasque "

    Private Sub GrilleMasque_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles GrilleMasque.EditingControlShowing
        'Vérifie que chaque colonne n'accepte que des chiffres. Autorise aussi les valeurs décimales.

        Try
            ' CType throws when the editing control is not a text box. The empty Catch then leaves
            ' that editor without the key filter.
            Dim ZoneSaisie As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            ' The grid reuses its editing box: the handler is added once.
            RemoveHandler ZoneSaisie.KeyPress, AddressOf Separateur
            AddHandler ZoneSaisie.KeyPress, AddressOf Separateur
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GrilleMasque_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrilleMasque.CellEndEdit
        ' Under Mono a value typed in the new row is stored only once this event is over, and the
        ' current cell then moves on: the edited cell itself is checked right after.
        BeginInvoke(New Action(Of DataGridViewCell)(AddressOf ControleCellule), GrilleMasque.Rows(e.RowIndex).Cells(e.ColumnIndex))
    End Sub
    Private Sub ControleCellule(ByVal Cellule As DataGridViewCell)
        ' Efface le message d'erreur affiché si la cellule contient des chiffres
        Dim Nombre As Double
        With Cellule
            Try
                ' Comparing Nothing with "" is True in VB, so both empty cases raise a custom
                ' error. That error lands in the same Catch as a value CDbl cannot parse.
                If .Value = "" Or .Value Is Nothing Then Err.Raise(vbObjectError + 1000)
                Nombre = CDbl(.Value)
                .ErrorText = ""
            Catch ex As Exception
                MsgBox("La cellule doit contenir une valeur et celle-ci ne peut être que numérique !", MsgBoxStyle.Exclamation, "Diagsol")
                ' The bad value is removed from the cell. ErrorText makes the grid show its error
                ' marker on that cell until a valid number clears it.
                .Value = Nothing
                .ErrorText = "La cellule doit contenir une valeur et celle-ci ne peut être que numérique !"
            End Try
        End With
    End Sub
#End Region
#Region " Procedures ascenseur "

    Private Sub GlissiereJour_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlissiereJour.Scroll
        ' Assigning the Integer converts it to text and triggers that box's TextChanged. For
        ' latitude, this refreshes LblDegres before the chart is redrawn.
        TxtJours.Text = GlissiereJour.Value
        PicGraph.Refresh()
    End Sub
    Private Sub GlissiereLatitude_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlissiereLatitude.Scroll
        TxtLatitude.Text = GlissiereLatitude.Value
        PicGraph.Refresh()
    End Sub
    Private Sub GlissiereAngle_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlissiereAngle.Scroll
        TxtAngle.Text = GlissiereAngle.Value
        PicGraph.Refresh()
    End Sub
    Private Sub TxtLatitude_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLatitude.TextChanged
        Try
            ' An empty or non-numeric text throws here. The empty Catch then leaves LblDegres
            ' showing its previous value.
            Dim Latitude As Single = TxtLatitude.Text
            Dim Degres, Minutes, Secondes As Single
            Dim NordSud As String

            ' The hemisphere suffix comes from the sign: negative is south, exactly zero gets no
            ' suffix.
            If Latitude < 0 Then
                NordSud = " Sud"
            ElseIf Latitude = 0 Then
                NordSud = ""
            Else
                NordSud = " Nord"
            End If

            Latitude = Math.Abs(Latitude)
            ' Example: 45.5125 gives Degres 45; 60 × 0.5125 = 30.75 gives Minutes 30; 60 × 0.75 =
            ' 45 gives Secondes 45. Each part is truncated, never rounded.
            Degres = Math.Truncate(Latitude) '1 degré = 3600 secondes
            Minutes = Math.Truncate(60 * (Latitude - Math.Truncate(Latitude))) '1 minute = 60 secondes
            Secondes = Math.Truncate(60 * ((60 * (Latitude - Math.Truncate(Latitude))) - Math.Truncate(60 * (Latitude - Math.Truncate(Latitude)))))

            ' Each part under 10 gets a leading zero. With the example above, the label reads 45°
            ' 30' 45" Nord.
            LblDegres.Text = IIf(Degres < 10, "0" & Degres, Degres) & "° " & IIf(Minutes < 10, "0" & Minutes, Minutes) & "' " & IIf(Secondes < 10, "0" & Secondes, Secondes) & """" & NordSud

        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region " Procedures recherche "

    Private Sub TxtRecherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRecherche.TextChanged
        'Recherche par 'Villes' ou par 'Code postal'

        If TxtRecherche.Text <> "" Then
            ' The result grid is rebuilt from scratch on every keystroke.
            GrilleVilles.Rows.Clear()

            Dim Champ_Ville As String
            ' OptVille1 selects a search on the town name column; otherwise the postal code column
            ' is searched.
            If OptVille1.Checked = True Then Champ_Ville = "Villes" Else Champ_Ville = "CP"

            With Table
                .CaseSensitive = False
                ' Doubling the apostrophes keeps names that contain one from breaking the filter
                ' expression, and brackets and wildcards typed are bracketed so that LIKE reads them
                ' as plain characters. The trailing * makes this a starts-with match.
                .DefaultView.RowFilter = Champ_Ville & " LIKE '" & System.Text.RegularExpressions.Regex.Replace(TxtRecherche.Text.Replace("'", "''"), "[\[\]*%]", "[$0]") & "*'"
                ' The progress bar's maximum equals the filtered row count. Compteur, starting at
                ' 0 and raised once per row, ends exactly on that maximum.
                BarreProgress.Maximum = .DefaultView.Count
                LblNomVille.Text = "Champ de recherche (" & .DefaultView.Count & " villes)"

                Dim Compteur As Long

                For Each Ligne As DataRowView In .DefaultView
                    Compteur = Compteur + 1
                    BarreProgress.Value = CInt(Compteur)
                    ' Columns 0 and 1 are copied as they are, and column 2 is rounded to three
                    ' decimals. GrilleVilles_CellClick reads column 2 back as the latitude.
                    GrilleVilles.Rows.Add({Ligne(0), Ligne(1), Math.Round(Ligne(2), 3)})
                Next

                BarreProgress.Value = 0
            End With
        Else
            ' Emptying the search box only resets the label. The grid keeps the rows of the last
            ' search.
            LblNomVille.Text = "Champ de recherche"
        End If
    End Sub
#End Region
#Region " Procedures TxtSolaire "

    Private Sub TxtSolaire_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    TxtLatitude.GotFocus, _
    TxtJours.GotFocus, _
    TxtQuadrillage_H.GotFocus, _
    TxtQuadrillage_V.GotFocus, _
    TxtAngle.GotFocus, _
    TxtEpaisseur.GotFocus

        ' SelectionTexte receives the focused box itself, so one handler serves all six boxes.
        SelectionTexte(sender)
    End Sub
    Private Sub TxtSolaire_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    TxtLatitude.KeyPress, _
    TxtJours.KeyPress, _
    TxtQuadrillage_H.KeyPress, _
    TxtQuadrillage_V.KeyPress, _
    TxtAngle.KeyPress, _
    TxtEpaisseur.KeyPress

        With e
            ' The key is handed to TestSeparateur, the same routine used for the month boxes.
            TestSeparateur(.KeyChar)
        End With
    End Sub
    Private Sub TxtSolaire_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
    TxtLatitude.Validating, _
    TxtJours.Validating, _
    TxtQuadrillage_H.Validating, _
    TxtQuadrillage_V.Validating, _
    TxtAngle.Validating, _
    TxtEpaisseur.Validating

        ' e.Cancel is never set here and is not passed on, so focus can always leave the box
        ' whatever Valider_Entree finds.
        Valider_Entree(sender)
    End Sub
#End Region
#Region " Procedures TxtMois "

    Private Sub TxtMois_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    TxtMois1.GotFocus, _
    TxtMois2.GotFocus, _
    TxtMois3.GotFocus, _
    TxtMois4.GotFocus, _
    TxtMois5.GotFocus, _
    TxtMois6.GotFocus, _
    TxtMois7.GotFocus, _
    TxtMois8.GotFocus, _
    TxtMois9.GotFocus, _
    TxtMois10.GotFocus, _
    TxtMois11.GotFocus, _
    TxtMois12.GotFocus

        ' The twelve month boxes share the same selection, key and validation routines as the
        ' solar input boxes.
        SelectionTexte(sender)
    End Sub
    Private Sub TxtMois_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    TxtMois1.KeyPress, _
    TxtMois2.KeyPress, _
    TxtMois3.KeyPress, _
    TxtMois4.KeyPress, _
    TxtMois5.KeyPress, _
    TxtMois6.KeyPress, _
    TxtMois7.KeyPress, _
    TxtMois8.KeyPress, _
    TxtMois9.KeyPress, _
    TxtMois10.KeyPress, _
    TxtMois11.KeyPress, _
    TxtMois12.KeyPress

        With e
            TestSeparateur(.KeyChar)
        End With
    End Sub
    Private Sub TxtMois_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
    TxtMois1.Validating, _
    TxtMois2.Validating, _
    TxtMois3.Validating, _
    TxtMois4.Validating, _
    TxtMois5.Validating, _
    TxtMois6.Validating, _
    TxtMois7.Validating, _
    TxtMois8.Validating, _
    TxtMois9.Validating, _
    TxtMois10.Validating, _
    TxtMois11.Validating, _
    TxtMois12.Validating

        Valider_Entree(sender)
    End Sub
#End Region
#Region " Validated "

    Private Sub TxtLatitude_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLatitude.Validated
        Try
            ' CInt rounds to the nearest integer, with halves going to the even number, so "44.5"
            ' sets 44. A value outside the slider's range throws, and the slider keeps its
            ' position.
            GlissiereLatitude.Value = CInt(TxtLatitude.Text)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtJours_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtJours.Validated
        Try
            GlissiereJour.Value = CInt(TxtJours.Text)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtAngle_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAngle.Validated
        Try
            GlissiereAngle.Value = CInt(TxtAngle.Text)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtConversion1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtConversion1.TextChanged
        Try
            Dim Degres As Integer
            Dim Minutes As Single
            Dim Secondes As Single
            Dim Latitude As String = TxtConversion1.Text

            ' All three of °, ' and " must be present; otherwise TxtConversion2 keeps its previous
            ' text. Degrees are everything before the ° sign.
            If InStr(Latitude, "°", vbBinaryCompare) <> 0 And InStr(Latitude, "'", vbBinaryCompare) <> 0 And InStr(Latitude, """", vbBinaryCompare) <> 0 Then
                Degres = CInt(Strings.Left(Latitude, InStr(Latitude, "°", vbBinaryCompare) - 1))
                ' Minutes are the two characters just before the apostrophe, and seconds the two
                ' just before the double quote. Example: 45° 30' 36" gives 45 + 30/60 + 36/3600 =
                ' 45.51.
                Minutes = CDbl(Mid(Latitude, InStr(Latitude, "'", vbBinaryCompare) - 2, 2)) / 60
                Secondes = CDbl(Mid(Latitude, InStr(Latitude, """", vbBinaryCompare) - 2, 2)) / 3600
                'Latitude négative si elle est au sud
                TxtConversion2.Text = IIf(InStr(Latitude, "s", vbBinaryCompare) <> 0 Or InStr(Latitude, "S", vbBinaryCompare) <> 0, "-", "") & Math.Round(Degres + Minutes + Secondes, 3)
            End If

        Catch ex As Exception
            ' Any conversion failure writes this marker, which BtnConversion_OK refuses to copy.
            TxtConversion2.Text = "#VALEUR!"
        End Try
    End Sub
#End Region
#Region " Procedures Graphique "

    Private Sub ImpDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImpDocument.PrintPage
        Imprimer(e)
    End Sub
    Private Sub PicGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicGraph.MouseMove
        Try
            ' Without a latitude, the labels and cursor are left as they are.
            If TxtLatitude.Text = "" Then Exit Sub

            ' The drawing scale is inverted here: pixels above the bottom edge are divided by R_Y.
            ' Example: if Hauteur + Marge_H were 400 and R_Y were 4, then e.Y = 220 would give 45
            ' degrees of sun height.
            Position_Y = CSng(Math.Round((Hauteur + Marge_H - e.Y) / R_Y, 2)) 'Axe vertical => Hauteur du soleil
            ' The horizontal axis is centred on south. With TxtAngle at 180, the left edge of the
            ' plot maps to -90 and the right edge to +90.
            Position_X = CSng(Math.Round(CDbl(TxtAngle.Text) / 2 - ((Largeur + Marge_G - e.X) / R_X), 2)) 'Axe horizontal => Angle azimutal (à l'est et à l'ouest du sud)

            ' Readings show only inside 0 to 90 degrees of height and within half the angle on
            ' either side of south. Anywhere else, the labels are emptied.
            If Position_Y <= 90 And Position_Y >= 0 And Position_X >= CDbl(TxtAngle.Text) / 2 - CDbl(TxtAngle.Text) And Position_X <= CDbl(TxtAngle.Text) / 2 Then
                PicGraph.Cursor = Cursors.Cross
                Lbl_Hauteur.Text = Position_Y 'Inscrit la valeur géographique dans la ligne de commande
                Lbl_Azimut.Text = Position_X
            Else
                PicGraph.Cursor = Cursors.Default
                Lbl_Hauteur.Text = ""
                Lbl_Azimut.Text = ""
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub PicGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicGraph.Paint
        ' Tracer draws first, so whatever Masques draws lands over the chart.
        Tracer(e.Graphics, PicGraph.Width, PicGraph.Height)
        Masques(e.Graphics, PicGraph.Width, PicGraph.Height)
    End Sub
    Private Sub GrilleVilles_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrilleVilles.CellClick
        If GrilleVilles.CurrentRow Is Nothing Then Exit Sub
        ' Column 2 holds the rounded latitude. Setting the text triggers TxtLatitude_TextChanged,
        ' which updates LblDegres before the redraw.
        TxtLatitude.Text = GrilleVilles.CurrentRow.Cells(2).Value
        PicGraph.Refresh()
    End Sub
#End Region
End Class
#End Region
