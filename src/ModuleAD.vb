' Checks a user name and password against Active Directory by binding over LDAP with them and
' searching, and reads the computer's domain name. Any exception becomes False or an empty string.
Imports System.DirectoryServices

Module ModuleAD

    Public Function ValidateActiveDirectoryLogin(ByVal Domain As String, ByVal Username As String, ByVal Password As String) As Boolean
        Dim success As Boolean = False
        ' An empty user name or password would bind with the process's own account or anonymously.
        If Username = "" Or Password = "" Then Return False
        Try
            Using entry As New DirectoryEntry("LDAP://" & Domain, Username, Password)
                Using Searcher As New DirectorySearcher(entry)
                    Searcher.SearchScope = SearchScope.OneLevel
                    Try
                        ' The bind happens here, so bad credentials throw and give False. A search
                        ' that finds no child entry also counts as failure.
                        Dim Results As SearchResult = Searcher.FindOne
                        success = Not (Results Is Nothing)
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

    Public Function LireDomaine() As String
        Try
            ' Throws if the computer is not joined to a domain.
            Return System.DirectoryServices.ActiveDirectory.Domain.GetComputerDomain().ToString
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function


End Module
