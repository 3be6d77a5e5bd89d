' Checks Active Directory credentials by binding over LDAP and running a one-level search, and
' reads the machine's domain name. Both functions turn any exception into a negative result.
Imports System.DirectoryServices
Imports System.DirectoryServices.ActiveDirectory

Module ModuleAD

    ''' <summary>
    ''' Valide les informations de connexion sur un domaine Active Directory
    ''' </summary>
    Public Function ValidateActiveDirectoryLogin(ByVal Domain As String, ByVal Username As String, ByVal Password As String) As Boolean
        Dim success As Boolean = False

        Try
            ' DirectoryEntry binds lazily, so bad credentials surface only at FindOne or in the
            ' outer Catch.
            Using entry As DirectoryEntry = New DirectoryEntry("LDAP://" + Domain, Username, Password)
                Using searcher As DirectorySearcher = New DirectorySearcher(entry)
                    searcher.SearchScope = SearchScope.OneLevel
                    Try
                        Dim results As SearchResult = searcher.FindOne()
                        ' True only if at least one child entry is found, so an empty container
                        ' gives False even with valid credentials.
                        success = (Not (results Is Nothing))
                    Catch ex As Exception
                        success = False
                    End Try
                End Using
            End Using
        Catch ex As Exception
            success = False
        End Try

        Return success
    End Function

    ''' <summary>
    ''' Récupère le nom de domaine de la machine
    ''' </summary>
    Public Function LireDomaine() As String
        Try
            Return Domain.GetComputerDomain().ToString()
        Catch ex As Exception
            ' Reached, for example, when the machine is not joined to a domain.
            Return String.Empty
        End Try
    End Function


End Module
