Imports System.Data.OleDb

Module Modbase

  Private Connexion As New OleDbConnection
  Private Vue As DataView

  '''<summary>Cette fonction permet de charger une table dans Access depuis un fichier spécifié.</summary>
  '''<param name="Fichier">Nom du fichier contenant la table à charger en mémoire.</param>
  '''<param name="SQL">Requête SQL pour charger la table à importer.</param>
  '''<param name="TableACharger">Chaîne de caractères indiquant le nom que donnera Access à la table importée.</param>
  Public Function ChargerTable(ByVal Fichier As String, ByVal SQL As String, ByVal TableACharger As String) As DataTable

    Dim Adaptateur As OleDbDataAdapter
    Dim Ensemble As DataSet
    Dim ConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="

    ' ConnectionString can be set only while the connection is closed, so each call has to reach
    ' Close before the next call reuses this shared connection.
    Connexion.ConnectionString = ConnectionString & Fichier

    Connexion.Open()

    Try
      Adaptateur = New OleDbDataAdapter(SQL, Connexion)
      Ensemble = New DataSet()
      ' The filled table is given the name TableACharger, which is the key read back just below.
      Adaptateur.Fill(Ensemble, TableACharger)
    Finally
      Connexion.Close()
    End Try

    ChargerTable = Ensemble.Tables(TableACharger)

  End Function

End Module
