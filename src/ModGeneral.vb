Module ModGeneral

  Public Separateur As String

  ''' <summary>Cette procédure permet l'identification le séparateur décimal du système</summary>
  Public Sub SeparateurDecimal()
    ' This reads the current culture, the one with which the entries are converted to numbers.
    Dim Culture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
    Dim numInfo As Globalization.NumberFormatInfo = Culture.NumberFormat
    Separateur = numInfo.NumberDecimalSeparator
  End Sub

  ''' <summary>Cette procédure permet de confirmer si le signe est bien celui qui est utilisé par le système</summary>
  ''' <param name="Sep">le séparateur choisi par l'utilisateur.</param>
  Public Sub TestSeparateur(ByRef Sep As String)
    ' Only a typed "." or "," is swapped for the system separator; other text is left as is.
    ' SeparateurDecimal must run first to fill Separateur.
    If Sep = "." Or Sep = "," Then _
       If Sep <> Separateur Then _
          Sep = Separateur
  End Sub

End Module
