' Drives the chart form's buttons. Loading fixes the panel positions, and both redraw and resize
' repaint PicGraph. The latitude button opens or closes a city lookup backed by a table loaded
' from an .mdb file. Table is shared between that handler's open and close branches. The mask
' button shows or hides the mask grid together with its frame.
Partial Public Class FrmGraphique
    Inherits System.Windows.Forms.Form

    Private WithEvents GrilleVilles As System.Windows.Forms.DataGridView
    Private WithEvents BtnComJours As System.Windows.Forms.Button
    Private WithEvents BtnJours_Annuler As System.Windows.Forms.Button
    Private WithEvents BtnConversion_Annuler As System.Windows.Forms.Button

#Region "Zone de form"

    Private Sub FrmGraphique_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enter in the form runs BtnTracer, so it redraws the chart.
        Me.AcceptButton = BtnTracer
        Call SeparateurDecimal()

        ' Fixed pixel coordinates set at load, so these panels keep their place whatever the
        ' form's size.
        GrpMois.Location = New Point(190, 23)
        LblComJours.Location = New Point(363, 218)
        GrpLatitude.Location = New Point(93, 23)
        GrpConversion.Location = New Point(325, 65)

    End Sub

    Private Sub FrmGraphique_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Refresh repaints PicGraph at once, so the chart follows the new size.
        PicGraph.Refresh()
    End Sub

#End Region

#Region "Latitude"

    Private Sub BtnLatitude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLatitude.Click
        ' The toggle runs before the Try, and the branch below reads the new visibility. A load that
        ' fails is told and hides the panel again, which has then no table to search.
        GrpLatitude.Visible = Not (GrpLatitude.Visible)
        TxtRecherche.Select()
        Try
            If GrpLatitude.Visible = False Then
                ' Each opening reloads the table from the file, so closing releases it and resets
                ' the grid and search box.
                Table.Dispose()
                GrilleVilles.Rows.Clear()
                TxtRecherche.Text = ""
            Else
                Dim Chemin As String = My.Application.Info.DirectoryPath
                Dim NomTable As String = "Table_Villes"
                ' The file is looked for beside the executable.
                Table = ChargerTable(Chemin & "\Latitude_Ville.mdb", "SELECT Villes, CP, Latitude FROM " & NomTable & ";", NomTable)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Diagsol")
            GrpLatitude.Visible = False
        End Try
    End Sub

    Private Sub BtnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuitter.Click
        Me.Close()
    End Sub

    Private Sub BtnTracer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTracer.Click
        PicGraph.Refresh()
    End Sub

#End Region

#Region "Masque"

    Private Sub BtnMasque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMasque.Click
        ' Both are flipped separately, so they stay in step only if they start with the same
        ' visibility.
        GrilleMasque.Visible = Not (GrilleMasque.Visible)
        CadreMasque.Visible = Not (CadreMasque.Visible)

        If GrilleMasque.Visible = True Then
            ' This needs at least one row in the grid.
            GrilleMasque.Rows(0).Cells(0).Selected = True
        End If
    End Sub

#End Region

End Class
