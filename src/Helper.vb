Imports System.Configuration

Namespace Global.Miridor.Common
    Public Class Helper
        ''' <summary>The connection string named Miridor in the application's config file.</summary>
        Public ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("Miridor").ConnectionString
            End Get
        End Property
    End Class
End Namespace
