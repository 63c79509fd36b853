' Stand-in for Enterprise Library's Data Access Application Block, which no registry here serves:
' only the members that Miridor.Registration calls. It keeps the connection string it is given
' and opens no connection.
Namespace Microsoft.Practices.EnterpriseLibrary.Data
    Public MustInherit Class Database
        Protected Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property ConnectionString As String
    End Class
End Namespace

Namespace Microsoft.Practices.EnterpriseLibrary.Data.Sql
    Public Class SqlDatabase
        Inherits Database

        Public Sub New(connectionString As String)
            MyBase.New(connectionString)
        End Sub
    End Class
End Namespace
