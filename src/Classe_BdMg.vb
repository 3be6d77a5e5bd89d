''' <summary>
''' Classe de la base de données importée par FrmRechEmpr (Imports Dranotra.Classe_BdMg) ;
''' aucun de ses membres n'est appelé.
''' </summary>
Public Class Classe_BdMg
End Class
