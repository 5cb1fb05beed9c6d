' Stand-in for the Jet OLE DB provider, which is a Windows component: the two System.Data.OleDb
' classes that Modbase uses, with only the members it calls. The file named by the connection
' string's Data Source is opened as a SQLite database through Mono.Data.Sqlite, and the given SQL
' is handed to it unchanged. Being compiled into the program, these classes take the place of the
' framework's ones without a change to Modbase.vb.

Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

  Public Class OleDbConnection

    Private Chaine As String = ""

    Friend Connexion As SqliteConnection

    ''' <summary>As with the provider replaced, it can be changed only while the connection is closed.</summary>
    Public Property ConnectionString As String
      Get
        Return Chaine
      End Get
      Set(ByVal Valeur As String)
        If Connexion IsNot Nothing AndAlso Connexion.State = ConnectionState.Open Then Throw New InvalidOperationException("The connection string can only be changed while the connection is closed.")
        Chaine = Valeur
      End Set
    End Property

    Public Sub Open()
      Dim Fichier As String = ""
      For Each Partie As String In ConnectionString.Split(";"c)
        If Partie.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
          Fichier = Partie.Substring(Partie.IndexOf("="c) + 1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
        End If
      Next
      Connexion = New SqliteConnection("Data Source=" & Fichier & ";FailIfMissing=True")
      Connexion.Open()
    End Sub

    Public Sub Close()
      If Connexion IsNot Nothing Then Connexion.Dispose()
      Connexion = Nothing
    End Sub

  End Class

  Public Class OleDbDataAdapter

    Private ReadOnly SQL As String
    Private ReadOnly Connexion As OleDbConnection

    Public Sub New(ByVal SQL As String, ByVal Connexion As OleDbConnection)
      Me.SQL = SQL
      Me.Connexion = Connexion
    End Sub

    Public Function Fill(ByVal Ensemble As DataSet, ByVal NomTable As String) As Integer
      Using Adaptateur As New SqliteDataAdapter(SQL, Connexion.Connexion)
        Return Adaptateur.Fill(Ensemble, NomTable)
      End Using
    End Function

  End Class

End Namespace
